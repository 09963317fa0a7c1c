' A payment entry form that records, edits and deletes payments against purchase orders in
' `trhapfa`, reading the outstanding balance from `trhpofa` or `trhposfa` depending on the PO type
' chosen in CboCons. On load, DtCons is filled with the PO-type constants. The user then either
' enters or browses a payment number, which FTampil0 loads, or leaves it blank to start a new one.
' Next the user picks a PO, which FTampil1 loads, and types an amount. Key handlers compare each
' field with the Old* snapshot, and Save is enabled only when something differs and the user's
' rights allow it. PSaved then inserts, updates the changed columns or deletes the record, and
' Pclear returns the form to the blank new-entry state. The boobaru flag, the Old* fields and the
' DtCons lookup are the state shared by all of these steps.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Public Class FrmPembayaran
    ''' <summary>
    ''' Every query in the form gets its connection from this object's F_con, using the server,
    ''' user, password and database values passed in each time.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' F_frmrights is called with the user group and "bayar" before the toolbar state is set from
    ''' the intPreview and intPrint flags.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds a new, unsaved payment and False once FTampil0 has loaded an
    ''' existing one. It decides between INSERT and UPDATE in PSaved. It also decides whether
    ''' intCreate or intEdit is the right that unlocks Save.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Reassigned from F_con before each use, so each method opens and closes a fresh connection.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Holds DtCons, so that the same table can be the data source of the CboCons grid-combo.
    ''' </summary>
    Dim DsCons As New DataSet
    ''' <summary>
    ''' Three columns in order: constanta, name and code. Code looks rows up by position. Combo text
    ''' is matched against column 0 and the type code is read from column 2. The code "POS" selects
    ''' the `trhposfa` tables and any other code selects `trhpofa`.
    ''' </summary>
    Dim DtCons As New DataTable

    ''' <summary>
    ''' The dst column of the loaded record. When it equals "006", the Save and Delete buttons stay
    ''' disabled for that record.
    ''' </summary>
    Dim OldStrdst As String
    ''' <summary>
    ''' The Old* fields are a snapshot of the loaded record, or neutral values on a new form. Key
    ''' handlers compare against them to decide whether Save lights up, and PSaved compares against
    ''' them to choose which columns go into the UPDATE.
    ''' </summary>
    Dim OldStrNo As String
    Dim OldstrCPO As String
    Dim OldstrPO As String
    Dim OldstrRem As String
    ''' <summary>
    ''' PO type of the loaded record, set only in FTampil0. The CboCons handlers force the combo
    ''' back to this value while an existing record is shown.
    ''' </summary>
    Dim StrConsPO As String
    ''' <summary>
    ''' Supplier code from FTampil0 or FTampil1. Only the supplier name is displayed, so this field
    ''' is what PSaved writes to `cd_sup`.
    ''' </summary>
    Dim OldStrSup As String
    Dim OldDTPTgl As Date
    Dim OldDTPDue As Date
    Dim OldDecBayar As Decimal

    Private Sub FrmPembayaran_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    Private Sub FrmPembayaran_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "bayar")
        TbarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TbarM.Tools(3).SharedProps.Enabled = True
        Else
            TbarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmPembayaran_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Rights are refreshed here and again in the GotFocus handler, so the Print button follows
        ' the current flags each time the form is focused.
        EMCorpuser1.F_frmrights(strgrp, "bayar")
        TbarM.Tools(1).SharedProps.Enabled = False
        TbarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TbarM.Tools(3).SharedProps.Enabled = True
        Else
            TbarM.Tools(3).SharedProps.Enabled = False
        End If
        'setting toolips
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & "<INPUT NO. Bayar> untuk panggil Transaksi Pembayaran yang sudah ada" & vbCrLf & "<RightMouse> Daftar No. Pembayaran ")
        TTips.SetToolTip(TboxPO, "Masukkan No. PO yang sudah dibikin")
        TTips.SetToolTip(CboCons, "Pilih Jenis PO (PO Fisik atau PO SEV)")
        boobaru = True
        ' This form code is used in three places: F_formcode for the TBoxCons label, F_Generate
        ' for new running numbers, and the FrmBrowse1 payment browser.
        strformcode = "APB"
        Dim EMC As New ObteNiaTra
        TBoxCons.Text = EMC.F_formcode(strformcode)

        ' The columns get captions but no names, so later code always reads them by index 0, 1 and
        ' 2.
        Dim MyColumn1 As New DataColumn
        Dim MyColumn2 As New DataColumn
        Dim MyColumn3 As New DataColumn

        MyColumn1.Caption = "Constanta"
        MyColumn2.Caption = "Nama"
        MyColumn3.Caption = "Code"
        DtCons.Columns.Add(MyColumn1)
        DtCons.Columns.Add(MyColumn2)
        DtCons.Columns.Add(MyColumn3)
        DsCons.Tables.Add(DtCons)

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        Try
            mycn.Open()
            ' Only transaction types whose code begins with "PO" are offered as PO types.
            mySQL = "select `constanta`, `name`,`code` from `master_transaction` where left(code,2)='PO' order by `constanta`"
            myCommand = New MySqlCommand(mySQL, mycn)
            Dim oReader As MySqlDataReader = myCommand.ExecuteReader
            Dim tmpcode As String
            Dim tmpcons As String
            Dim tmpname As String
            While oReader.Read
                ' NULL values become empty strings, so the combo never holds DBNull.
                tmpcons = IIf(IsDBNull(oReader("constanta")) = True, "", oReader("constanta"))
                tmpname = IIf(IsDBNull(oReader("name")) = True, "", oReader("name"))
                tmpcode = IIf(IsDBNull(oReader("code")) = True, "", oReader("code"))
                Dim dr As DataRow = DtCons.NewRow
                dr(0) = tmpcons
                dr(1) = tmpname
                dr(2) = tmpcode
                DtCons.Rows.Add(dr)
            End While
            oReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        ' Runs after the Try, so the connection is closed whether or not the read failed.
        mycn.Close()

        CboCons.DataSource = DsCons
        CboCons.DisplayLayout.Bands(0).Columns(0).Width = 60
        CboCons.DisplayLayout.Bands(0).Columns(1).Width = 200
        ' Preselects the first type so that TboxPO is usable at once. With no rows, the combo
        ' stays empty and TboxPO_Keyup keeps sending focus back to it.
        If DtCons.Rows.Count > 0 Then
            CboCons.Text = DtCons.Rows(0)(0)
        End If
        ErrProv.Clear()
        OldStrdst = ""
        OldStrNo = ""
        OldstrCPO = ""
        OldstrPO = ""
        OldstrRem = ""
        OldDTPTgl = Now
        OldDTPDue = Now
        OldDecBayar = 0
        OldStrSup = ""
    End Sub

    Private Sub TbarM_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TbarM.ToolClick
        ' Dispatches on the toolbar tool's position. Indexes 1 and 2 are the Save and Delete
        ' buttons that the rest of the form enables and disables.
        Select Case e.Tool.Index
            Case 0      ' caption New 
                'init semua textbox dan combo serta date 
                Pclear()

            Case 1      ' caption save 
                ' An empty status means save: PSaved then inserts or updates depending on boobaru.
                PSaved("")
            Case 2      'Delete
                PSaved("D")
            Case 3      'Print
                ' The print form receives the form code from TBoxCons and the current print right.
                Dim FP As New FrmPembayaranPrint()
                Dim mainForm As FrmMain = CType(MdiParent, FrmMain)
                FP.strcons = TBoxCons.Text
                FP.intfprint = intPrint
                FP.MdiParent = mainForm
                FP.Show()
            Case 4      'Quit 
                Me.Close()
        End Select

    End Sub
    ''' <summary>
    ''' Returns the form to the new-entry state. It disables Save and Delete, unlocks the PO-type
    ''' combo and resets every Old* snapshot value so that any later edit counts as a change.
    ''' </summary>
    Sub Pclear()
        TbarM.Tools(1).SharedProps.Enabled = False
        TbarM.Tools(2).SharedProps.Enabled = False

        ErrProv.Clear()
        boobaru = True
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        TboxPO.Text = ""
        CboCons.Enabled = True
        TBoxSup.Text = ""
        TBoxPOSup.Text = ""
        TBoxRem.Text = ""
        CEdtTagih.Value = 0
        DTPdue.Value = Now
        CEdtBayar.Value = 0
        OldStrdst = ""
        OldStrNo = ""
        OldstrCPO = ""
        OldstrPO = ""
        OldstrRem = ""
        OldDTPTgl = Now
        OldDTPDue = Now
        OldDecBayar = 0
        OldStrSup = ""
        TBoxNo.Focus()
    End Sub
    ''' <summary>
    ''' Shows a browse dialog chosen by myvar1 and returns the picked code. If the dialog closes
    ''' with mybrw1 still empty, it returns myvar2 unchanged, so cancelling keeps what the user had
    ''' typed.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        '1st variable buat isi tipe browse nya
        '2nd variable buat isi filter buat cari kode di browsenya.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrwcol1 = ""
        Dim strsql As String = ""
        FBrw = myvar2
        Select Case LCase(myvar1)
            ' Payment numbers are browsed through FrmBrowse1, which receives the form code "APB".
            Case "trno"      'PO No. + supplier
                Dim dialog1 As New FrmBrowse1
                dialog1.strtransaksi = strformcode
                dialog1.ShowDialog()
                dialog1.Dispose()
                If mybrw1 <> "" Then
                    FBrw = mybrw1
                Else
                    FBrw = myvar2
                End If
            Case "trnoxx"      'Public Transaction
                Dim dialog1 As New FrmBrowse
                Dim cn As New MySqlConnection
                cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Dim dsTarget As New DataSet
                Dim adapter As MySqlDataAdapter
                Dim column As New DataColumn
                Dim index As Int16

                ' With intspecial = 1 every payment of the branch is listed. Otherwise the extra
                ' join keeps only payments whose `grpe` group belongs to a user of department
                ' strodep.
                If intspecial = 1 Then
                    strsql = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_cons`,a.`po_no`,a.`pembayaran`,a.`remarks` from `trhapfa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch order by a.`trno`"
                Else
                    strsql = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_cons`,a.`po_no`,a.`pembayaran`,a.`remarks` from `trhapfa` a,`master_supplier` b,`master_user` c where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`grpe`=c.`group` and a.`branch`=@branch and c.`dep`=@dep order by a.`trno`"
                End If
                adapter = New MySqlDataAdapter(strsql, cn)
                adapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                adapter.SelectCommand.Parameters.AddWithValue("@dep", strodep)
                adapter.Fill(dsTarget, "MyTable")
                Dim tmpstr0 As String
                ' Renames each column to its display caption by position. Index starts at 0
                ' because an uninitialised Int16 is zero.
                For Each column In dsTarget.Tables("MyTable").Columns
                    tmpstr0 = column.ColumnName
                    Select Case column.ColumnName
                        Case "trno"
                            tmpstr0 = "No. Bayar"
                        Case "trdate"
                            tmpstr0 = "Tgl Bayar"
                        Case "name"
                            tmpstr0 = "Nama Supplier"
                        Case "po_cons"
                            tmpstr0 = "Jenis PO"
                        Case "po_no"
                            tmpstr0 = "No. PO"
                        Case "pembayaran"
                            tmpstr0 = "Jumlah Pembayaran"
                        Case "remarks"
                            tmpstr0 = "Keterangan"
                    End Select
                    dsTarget.Tables("MyTable").Columns(index).ColumnName = tmpstr0
                    index += 1
                Next
                dialog1.DtGrid.Text = "Daftar Pembayaran (A/P)"

                dialog1.DtGrid.DataSource = dsTarget
                dialog1.DtGrid.DataMember = "MyTable"
                dialog1.Name = "frmBrowse"
                Dim URows As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim intl As Integer
                ' intl counts 1, 2, 3… so rows 1, 3, 5 (the first, third, fifth…) get the khaki
                ' shading and even rows keep the default.
                For Each URows In dialog1.DtGrid.Rows
                    intl += 1
                    If intl Mod 2 = 1 Then
                        URows.CellAppearance.BackColor = Color.Khaki
                        URows.CellAppearance.BackColor2 = Color.White
                        URows.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(3).Width = 40
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(5).MaskDisplayMode = UltraWinMaskedEdit.MaskMode.IncludeLiterals
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(5).Width = 200
                ' Displays the amount column with a currency mask that includes literals such as
                ' thousands separators.
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(5).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(6).Width = 300
                ' Prefix match on the first column, case-insensitive. Typing "12" activates the
                ' first row whose number starts with "12", such as "1207", so the dialog opens on
                ' it.
                If myvar2.Trim <> "" Then
                    Dim URow As Infragistics.Win.UltraWinGrid.UltraGridRow
                    For Each URow In dialog1.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(URow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            URow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                dialog1.ShowDialog()
                dialog1.Dispose()
                If mybrw1 <> "" Then
                    FBrw = mybrw1
                Else
                    FBrw = myvar2
                End If

            Case "trno2"
                ' The selected combo text is mapped to its type code through DtCons. If no row
                ' matches, tmptype stays empty and the `trhpofa` query is used.
                Dim tmptype As String = ""
                For index1 As Integer = 0 To DtCons.Rows.Count - 1
                    If CboCons.Text = DtCons.Rows(index1)(0) Then
                        tmptype = DtCons.Rows(index1)(2)
                        Exit For
                    End If
                Next
                Dim dialog1 As New FrmBrowse
                Dim cn As New MySqlConnection
                cn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
                Dim dsTarget As New DataSet
                Dim adapter As MySqlDataAdapter
                Dim column As New DataColumn
                Dim index As Int16
                If tmptype = "POS" Then
                    ' Only POs with a remaining balance above zero are listed, earliest due date
                    ' first. The `tagihan` column is the remaining balance (`tagihan` minus
                    ' `pembayaran`), not the original bill.
                    strsql = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_no`,a.`tagihan`-a.`pembayaran` as `tagihan`,a.`dt_due_pay` from `trhposfa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch and a.`tagihan`-a.`pembayaran`>0 order by a.`dt_due_pay`,a.`trno`"
                Else
                    strsql = "select distinct a.`trno`,a.`trdate`,b.`name`,a.`po_no`,a.`tagihan`-a.`pembayaran` as `tagihan`,a.`dt_due_pay` from `trhpofa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch and a.`tagihan`-a.`pembayaran`>0 order by a.`dt_due_pay`,a.`trno`"

                End If
                adapter = New MySqlDataAdapter(strsql, cn)
                adapter.SelectCommand.Parameters.AddWithValue("@branch", strgbra)
                adapter.Fill(dsTarget, "MyTable")
                Dim tmpstr As String
                For Each column In dsTarget.Tables("MyTable").Columns
                    tmpstr = column.ColumnName
                    Select Case column.ColumnName
                        Case "trno"
                            ' Captions carry the type code, for example "No. POS" when the SEV
                            ' type is selected.
                            tmpstr = "No. " & tmptype
                        Case "trdate"
                            tmpstr = "Tgl" & tmptype
                        Case "name"
                            tmpstr = "Nama Supplier"
                        Case "po_no"
                            tmpstr = "PO Supplier"
                        Case "dt_due_pay"
                            tmpstr = "Tgl Jatuh Tempo"
                        Case "tagihan"
                            tmpstr = "Jlh Tagihan"
                    End Select
                    dsTarget.Tables("MyTable").Columns(index).ColumnName = tmpstr
                    index += 1
                Next
                If tmptype = "POS" Then
                    dialog1.DtGrid.Text = "Daftar Purchase Order SEV"
                Else
                    dialog1.DtGrid.Text = "Daftar Purchase Order Fisik"
                End If
                dialog1.DtGrid.DataSource = dsTarget
                dialog1.DtGrid.DataMember = "MyTable"
                dialog1.Name = "frmBrowse"
                Dim URows As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim intl As Integer
                For Each URows In dialog1.DtGrid.Rows
                    intl += 1
                    If intl Mod 2 = 1 Then
                        URows.CellAppearance.BackColor = Color.Khaki
                        URows.CellAppearance.BackColor2 = Color.White
                        URows.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 70
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 250
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(4).MaskDisplayMode = UltraWinMaskedEdit.MaskMode.IncludeLiterals
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(4).Width = 150
                dialog1.DtGrid.DisplayLayout.Bands(0).Columns(4).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
                If myvar2.Trim <> "" Then
                    Dim URow As Infragistics.Win.UltraWinGrid.UltraGridRow
                    For Each URow In dialog1.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(URow.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            URow.Activated = True
                            Exit For
                        End If
                    Next
                End If
                dialog1.ShowDialog()
                dialog1.Dispose()
                If mybrw1 <> "" Then
                    FBrw = mybrw1
                Else
                    FBrw = myvar2
                End If
        End Select

    End Function
    ''' <summary>
    ''' Loads one payment by number within branch strgbra and returns True when a row is found. This
    ''' drives TBoxNo_Keyup's not-found path. It fills the Old* snapshot and the controls, locks the
    ''' PO-type combo and marks the form as not new.
    ''' </summary>
    Function FTampil0(ByVal strtrno As String)
        TbarM.Tools(1).SharedProps.Enabled = False
        TbarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = "select distinct a.`trdate`,b.`name`,a.`cd_sup`,a.`po_cons`,a.`po_no`,a.`po_sup`,a.`pembayaran`,a.`dt_due_pay`,a.`Remarks`,a.dst from `trhapfa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`branch`=@branch and a.trno=@trno order by a.`trno`"
        OldStrdst = ""
        FTampil0 = False
        Try
            mycn.Open()

            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            Dim oReader As MySqlDataReader = myCommand.ExecuteReader
            While oReader.Read
                FTampil0 = True
                boobaru = False
                OldStrdst = "006"
                OldStrNo = strtrno
                ' The snapshot values and the displayed values are set together, so the form opens
                ' with no differences and Save stays disabled until something is edited.
                OldDTPTgl = IIf(IsDBNull(oReader.GetDateTime("trdate")) = True, Now, oReader.GetDateTime("trdate"))
                OldstrPO = IIf(IsDBNull(oReader("po_no")) = True, "", oReader("po_no"))
                OldstrCPO = IIf(IsDBNull(oReader("po_sup")) = True, "", oReader("po_sup"))
                OldStrSup = IIf(IsDBNull(oReader("cd_sup")) = True, "", oReader("cd_sup"))
                StrConsPO = IIf(IsDBNull(oReader("po_cons")) = True, "", oReader("po_cons"))
                OldDecBayar = IIf(IsDBNull(oReader.GetDecimal("pembayaran")) = True, 0, oReader.GetDecimal("pembayaran"))
                OldstrRem = IIf(IsDBNull(oReader("remarks")) = True, "", oReader("remarks"))

                TBoxNo.Text = strtrno
                DTPTgl.Value = OldDTPTgl
                ' The combo is set before the type lookup below, so that lookup resolves the
                ' loaded record's own PO type.
                CboCons.Text = StrConsPO
                CboCons.Enabled = False
                TboxPO.Text = OldstrPO
                TBoxSup.Text = IIf(IsDBNull(oReader("name")) = True, "", oReader("name"))
                ' The dst value read here replaces the one set above. It is this value that later
                ' gates Delete and the edit handlers.
                OldStrdst = IIf(IsDBNull(oReader("dst")) = True, "", oReader("dst"))
                TBoxPOSup.Text = OldstrCPO
                CEdtBayar.Value = OldDecBayar
                TBoxRem.Text = OldstrRem
                DTPdue.Value = IIf(IsDBNull(oReader("dt_due_pay")) = True, Now, oReader("dt_due_pay"))
            End While
            oReader.Close()

            'ambil siapa constantanya
            Dim strcons As String = ""
            ' Resolves the type code so the current remaining balance is read from `trhposfa` for
            ' "POS" and from `trhpofa` otherwise.
            For index1 As Integer = 0 To DtCons.Rows.Count - 1
                If CboCons.Text = DtCons.Rows(index1)(0) Then
                    strcons = DtCons.Rows(index1)(2)
                    Exit For
                End If
            Next
            If strcons = "POS" Then
                mySQL = "select distinct `tagihan`-`pembayaran` as `tagihan` from `trhposfa` where `trno`=@trno and `branch`=@branch"
            Else
                mySQL = "select distinct `tagihan`-`pembayaran` as `tagihan` from `trhpofa` where `trno`=@trno and `branch`=@branch"
            End If
            myCommand = New MySqlCommand(mySQL, mycn)
            ' The stored PO number is the key into the PO table.
            myCommand.Parameters.AddWithValue("@trno", OldstrPO)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim oReader2 As MySqlDataReader = myCommand.ExecuteReader
            While oReader2.Read
                ' The current remaining balance of that PO fills CEdtTagih. CEdtBayar_KeyUp later
                ' adds this payment's old amount back to it when checking an edited amount.
                CEdtTagih.Value = IIf(IsDBNull(oReader2.GetDecimal("tagihan")) = True, 0, oReader2.GetDecimal("tagihan"))
            End While
            oReader2.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        ' Delete is offered only when a record was found, its dst is not "006" and the user has
        ' intDelete = 1. Save is never enabled here.
        If FTampil0 = True Then
            If OldStrdst <> "006" And intDelete = 1 Then
                TbarM.Tools(2).SharedProps.Enabled = True
            End If
        End If
        Me.Cursor = Cursors.Default
    End Function
    ''' <summary>
    ''' Looks up a PO of the currently selected type and fills the supplier name and code, the
    ''' supplier's PO number, the due date and the remaining balance. It returns True when a row is
    ''' found. The boobaru flag stays True, because this only feeds a new payment.
    ''' </summary>
    Function FTampil1(ByVal strtrno As String)
        TbarM.Tools(1).SharedProps.Enabled = False
        TbarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        'ambil siapa constantanya
        Dim strcons As String = ""
        For index1 As Integer = 0 To DtCons.Rows.Count - 1
            If CboCons.Text = DtCons.Rows(index1)(0) Then
                strcons = DtCons.Rows(index1)(2)
                Exit For
            End If
        Next
        ' The type code decides the source table, the same way as in FBrw's "trno2" case.
        If strcons = "POS" Then
            mySQL = "select distinct a.`po_no`,a.`cd_sup`,b.`name`,a.`dt_due_pay`,a.`tagihan`- a.`pembayaran` as `tagihan` from `trhposfa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`trno`=@trno and a.`branch`=@branch"
        Else
            mySQL = "select distinct a.`po_no`,a.`cd_sup`,b.`name`,a.`dt_due_pay`,a.`tagihan`- a.`pembayaran` as `tagihan` from `trhpofa` a,`master_supplier` b where a.`branch`=b.`branch` and a.`cd_sup`=b.`code` and a.`trno`=@trno and a.`branch`=@branch"
        End If
        OldStrdst = ""
        FTampil1 = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim oReader As MySqlDataReader = myCommand.ExecuteReader
            While oReader.Read
                FTampil1 = True
                boobaru = True
                TBoxSup.Text = IIf(IsDBNull(oReader("name")) = True, "", oReader("name"))
                OldStrSup = IIf(IsDBNull(oReader("cd_sup")) = True, "", oReader("cd_sup"))
                ' The PO table's `po_no` is shown in TBoxPOSup, and PSaved saves it as `po_sup`.
                TBoxPOSup.Text = IIf(IsDBNull(oReader("po_no")) = True, "", oReader("po_no"))
                CEdtTagih.Value = IIf(IsDBNull(oReader.GetDecimal("tagihan")) = True, 0, oReader.GetDecimal("tagihan"))
                DTPdue.Value = IIf(IsDBNull(oReader("dt_due_pay")) = True, Now, oReader("dt_due_pay"))
            End While
            oReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' Saves or deletes the current payment; strstat "D" means delete. Guards run in this order:
    ''' open period, closing lock, rights, then field checks. Each failed guard restores the cursor
    ''' and leaves without touching the database. After any attempt, successful or not, the form is
    ''' cleared.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim boolerror As Boolean = False
        Dim ObteNiaTra As New ObteNiaTra
        ' F_Period must return "O" for the payment date. Any other result blocks the save.
        If ObteNiaTra.F_Period(DTPTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The closing check is skipped when BooPOSEdit is set or the user has intspecial = 1.
        ' Otherwise F_edit returning 1 for the date blocks the save.
        If BooPOSEdit = False And intspecial = 0 Then
            Dim Edit As Integer
            Edit = ObteNiaTra.F_edit(DTPTgl.Value)
            If BooPOSEdit = False And Edit = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            BooPOSEdit = False
        End If
        ' Any one of the create, edit or delete rights is enough to pass this check.
        If intCreate = 0 And intEdit = 0 And intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' All field checks run before leaving, so every faulty field gets its error marker at
        ' once.
        If CboCons.Text.Trim = "" Then
            ErrProv.SetError(CboCons, "Jenis PO tidak boleh kosong")
            boolerror = True
        End If
        If TboxPO.Text.Trim = "" Then
            ErrProv.SetError(TboxPO, "No. PO tidak boleh kosong")
            boolerror = True
        End If
        If CEdtBayar.Value = 0 Then
            ErrProv.SetError(CEdtBayar, "Total Pembayaran tidak boleh nol(0)")
            boolerror = True
        End If
        ' An existing payment must keep the number it was loaded with. Editing TBoxNo after
        ' loading is rejected.
        If boobaru = False Then
            If TBoxNo.Text.Trim <> OldStrNo.Trim Then
                ErrProv.SetError(DTPTgl, "NO. PO tidak boleh diganti")
                boolerror = True
            End If
        End If
        '------------------------------------------------------------------------------------------
        If boolerror = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        Dim strtglsave As String
        Dim strduesave As String
        Dim strTrNo As Integer = 0
        ' Both dates are sent as eight-digit year-month-day strings.
        strtglsave = DTPTgl.Value.ToString("yyyyMMdd")
        strduesave = DTPdue.Value.ToString("yyyyMMdd")

        Try
            mycn.Open()
            If boobaru = True Then
                ' New payments take the next running number for the branch and form code. Zero
                ' means no running number is configured, and the form is cleared without saving.
                strTrNo = ObteNiaTra.F_Generate(strgbra, strformcode)
                If strTrNo = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Me.Cursor = Cursors.Default
                    Pclear()
                    Exit Sub
                End If
            Else
                ' Inside the Try, so a non-numeric TBoxNo ends up in the error message box instead
                ' of escaping.
                strTrNo = Integer.Parse(TBoxNo.Text)
            End If
            mySQL = ""
            If strstat = "D" Then
                mySQL = "DELETE FROM trhapfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(strTrNo))
                myCommand.ExecuteNonQuery()
            Else
                'Kolom-KOLOM header--------------------------------------------------------------------------------------------------------------
                mySQL = ""
                If boobaru = True Then
                    ' A new payment writes every column. `cd_sup` comes from OldStrSup, which
                    ' FTampil1 filled.
                    mySQL = "INSERT INTO trhapfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`po_cons`,`po_no`,`pembayaran`,`Remarks`,`cd_sup`,`po_sup`,`dt_due_pay`)"
                    mySQL = mySQL & " VALUES(@user_edit,@grpe,@branch,@trno,@trdate,@po_cons,@po_no,@pembayaran,@remarks,@cd_sup,@po_sup,@dt_due_pay)"
                Else
                    ' Only the date, remarks and amount can change on an existing payment, and
                    ' each is added only if it differs from the snapshot. For example, changing
                    ' the date and remarks gives "UPDATE `trhapfa` SET
                    ' `user_update`=@user_update,`grpu`=@grpu,`trdate`=@trdate,`remarks`=@remarks
                    ' WHERE …".
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If

                    If TBoxRem.Text <> OldstrRem Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If

                    If CEdtBayar.Value <> OldDecBayar Then
                        If mySQL.Trim = "" Then
                            mySQL = "`pembayaran`=@pembayaran"
                        Else
                            mySQL = mySQL & ",`pembayaran`=@pembayaran"
                        End If
                    End If

                    'update trhapfa
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user_update,`grpu`=@grpu," & mySQL
                        mySQL = "UPDATE `trhapfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If

                ' An empty statement means nothing changed, so no command runs but the saved
                ' message is still shown. The full parameter set is bound for both INSERT and
                ' UPDATE, and each statement uses only the names it contains.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@user_edit", strusr)
                    myCommand.Parameters.AddWithValue("@grpe", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(strTrNo))
                    myCommand.Parameters.AddWithValue("@trdate", strtglsave)
                    myCommand.Parameters.AddWithValue("@po_cons", CboCons.Text)
                    myCommand.Parameters.AddWithValue("@po_no", TboxPO.Text)
                    myCommand.Parameters.AddWithValue("@pembayaran", CEdtBayar.Value)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    myCommand.Parameters.AddWithValue("@cd_sup", OldStrSup)
                    myCommand.Parameters.AddWithValue("@po_sup", TBoxPOSup.Text)
                    myCommand.Parameters.AddWithValue("@dt_due_pay", strduesave)
                    myCommand.Parameters.AddWithValue("@user_update", strusr)
                    myCommand.Parameters.AddWithValue("@grpu", strgrp)
                    myCommand.ExecuteNonQuery()
                End If
            End If

            If strstat = "D" Then
                ' The message combines the form code and the number, for example "APB.15 telah
                ' dihapus".
                MessageBox.Show(TBoxCons.Text.Trim & "." & strTrNo & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & strTrNo & " telah disimpan ")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Clears the form after success and after a caught error alike, so a failed save loses the
        ' typed values.
        Pclear()
    End Sub
    ''' <summary>
    ''' F1 browses payment numbers. Enter with a number loads that payment, and when it is not found
    ''' the form is cleared and an error is shown. Enter on a blank box keeps the form new and
    ''' enables Save if intCreate = 1.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil0(TBoxNo.Text) = False Then
                    Pclear()
                    ErrProv.SetError(TBoxNo, "No. Bayar tidak ketemu")
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                If intCreate = 1 And boobaru = True Then
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            ' Reached after a successful load or a blank Enter, moving the user on to the date.
            DTPTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(sender As Object, e As MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub
    Private Sub DTPTgl_KeyUp(sender As Object, e As KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxPO.Focus()
            Case Else
                ' Compares only the day part, so a change of time alone does not count. Save
                ' unlocks for a new payment with intCreate, or for an existing one with intEdit
                ' and a dst other than "006".
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' On a new payment, any type change enables Save when intCreate = 1. On a loaded payment, the
    ''' text is forced back to StrConsPO, so the type cannot change.
    ''' </summary>
    Private Sub CboCons_ValueChanged(sender As Object, e As EventArgs) Handles CboCons.ValueChanged
        If CboCons.Text <> StrConsPO Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                CboCons.Text = StrConsPO
            End If
        End If
    End Sub

    Private Sub CboCons_KeyUp(sender As Object, e As KeyEventArgs) Handles CboCons.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxPO.Focus()
            Case Else
                If CboCons.Text <> StrConsPO Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        CboCons.Text = StrConsPO
                    End If
                End If
        End Select
    End Sub
    Private Sub TboxPO_Keyup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxPO.KeyUp
        ' A PO type is required before any key is handled here, because both the browse list and
        ' FTampil1 depend on its type code.
        If CboCons.Text.Trim = "" Then
            ErrProv.SetError(CboCons, "Jenis PO tidak boleh kosong")
            CboCons.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.F1 Then
            TboxPO.Text = FBrw("trno2", TboxPO.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            ' The PO lookup runs only on a new payment. A loaded payment keeps its PO, and Enter
            ' just enables Save when intCreate = 1 and the form is new.
            If TboxPO.Text.Trim <> "" And boobaru = True Then
                If FTampil1(TboxPO.Text) = False Then
                    ' An unknown PO clears the whole form, including the payment number, before
                    ' showing the error.
                    Pclear()
                    ErrProv.SetError(TboxPO, "No. PO tidak ketemu")
                    TboxPO.Focus()
                    Exit Sub
                End If
            Else
                If intCreate = 1 And boobaru = True Then
                    TbarM.Tools(1).SharedProps.Enabled = True
                End If
            End If

            CEdtBayar.Focus()
        End If
    End Sub
    Private Sub TboxPO_MouseDown(sender As Object, e As MouseEventArgs) Handles TboxPO.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TboxPO.Text = FBrw("trno2", TboxPO.Text)
        End If
    End Sub
    Private Sub CEdtBayar_KeyUp(sender As Object, e As KeyEventArgs) Handles CEdtBayar.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                ' The amount is capped by the balance. New payment: with CEdtTagih at 1,000,000,
                ' typing 1,200,000 resets the value to 1,000,000. Existing payment: the cap is the
                ' remaining balance plus this payment's old amount, so a 300,000 balance with a
                ' 200,000 old amount allows up to 500,000.
                If CEdtBayar.Value <> OldDecBayar Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            If CEdtBayar.Value > CEdtTagih.Value Then
                                ErrProv.SetError(CEdtBayar, "Bayar tidak boleh melebihi Tagihan")
                                CEdtBayar.Value = CEdtTagih.Value
                                CEdtBayar.Focus()
                                Exit Sub
                            End If
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            If CEdtBayar.Value > CEdtTagih.Value + OldDecBayar Then
                                ErrProv.SetError(CEdtBayar, "Bayar tidak boleh melebihi Sisa Tagihan")
                                CEdtBayar.Value = CEdtTagih.Value + OldDecBayar
                                CEdtBayar.Focus()
                                Exit Sub
                            End If
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxRem_KeyUp(sender As Object, e As KeyEventArgs) Handles TBoxRem.KeyUp
        ' Enter is swallowed with no focus move. Any other key enables Save when the remarks
        ' differ from the snapshot, under the same rights and dst rules as the date.
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If TBoxRem.Text <> OldstrRem Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TbarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub DTPTgl_ValueChanged(sender As Object, e As EventArgs) Handles DTPTgl.ValueChanged

    End Sub
End Class
