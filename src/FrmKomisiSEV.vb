' Records commission top-ups in `trhsrnefb`, one entry per `trno` within the user's branch, and
' can also adjust the `bbq` and `saldo` balances of the target MSISDN in `master_sev_tld`,
' `master_sev_sd` or `master_sev_rs`. Load fills four in-memory lookup tables: suppliers plus the
' three MSISDN lists. The combos bind to these tables and every code-to-name lookup searches them.
' Typing or browsing a number calls FTampil0, which copies the saved row into the Old* fields and
' the controls and sets boobaru to False. Each KeyUp or ValueChanged handler then compares its
' control with the matching Old* value to decide whether to enable Save. PSaved inserts, updates
' only the changed columns, or deletes, then applies any balance change on a second connection,
' and PClear returns the form to a blank new entry.
Imports MySql.Data.MySqlClient
Public Class FrmKomisiSEV
    ''' <summary>
    ''' Every MySqlConnection in this form is obtained from NorneMex1.F_con with the server, user,
    ''' password and database held in NorneMexMod, and each method opens and closes its own.
    ''' </summary>
    Private NorneMex1 As New NorneMex
    Private EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' boobaru is True while the form holds an unsaved new entry and becomes False once FTampil0
    ''' reads a saved row. PSaved uses it to choose between INSERT and a column-by-column UPDATE and
    ''' to pick the balance branch. The change handlers use it to decide whether the create or the
    ''' edit permission applies.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' One shared statement buffer. PSaved first builds a SET column list in it and then wraps that
    ''' list into the full statement. MSISDN_stok and Fmodal overwrite it whenever they run.
    ''' </summary>
    Private mySQL As String
    Private strpes As String
    ''' <summary>
    ''' Set to "WOS" in Load and passed unchanged to F_formcode, F_Generate and the browse form, so
    ''' all three work with the same number series.
    ''' </summary>
    Private strformcode As String
    Private myCommand As MySqlCommand

    ''' <summary>
    ''' DsSEV holds the four lookup tables. Their column order differs: DtSup rows are (name, code),
    ''' while DtTLD, DtSDe and DtRS rows are (msisdn, name). Every lookup in this form indexes them
    ''' by position.
    ''' </summary>
    Private DsSEV As New DataSet
    Private DtSup As New DataTable
    Private DtTLD As New DataTable
    Private DtSDe As New DataTable
    Private DtRS As New DataTable

    ''' <summary>
    ''' Snapshot of the loaded entry, or of new-entry defaults. Handlers compare the controls
    ''' against it to enable Save, PSaved builds its UPDATE column list from it, and delete and edit
    ''' take balances off the saved target it describes.
    ''' </summary>
    Private OldStrdst As String
    Private OldStrNo As String
    Private OldstrDari As String
    Private OldstrKet As String
    Private OldJam As String
    Private OldDTPTgl, OldDTPTopUp As Date
    ''' <summary>
    ''' DecJlh holds the current `saldo` of the entry's target MSISDN as last read by MSISDN_stok.
    ''' FTampil0 uses it to gate Delete, and CEdtJlh_KeyUp uses it to cap how far a saved amount may
    ''' be lowered.
    ''' </summary>
    Private OldDecJlh As Decimal, DecJlh As Decimal, OldDecModal As Decimal
    Private OldStrMSISDNKe, OldStrMSISDNKeNo As String

    ''' <summary>
    ''' Every activation puts the caret back in the number box, the first field of the Enter-key
    ''' chain.
    ''' </summary>
    Private Sub FrmKomisiSEV_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    ''' <summary>
    ''' Reapplies the "komisisev" rights on each focus and forces Delete off. Print follows the
    ''' preview and print flags, and Save is left as it was.
    ''' </summary>
    Private Sub FrmKomisiSEV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "komisisev")
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmKomisiSEV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "komisisev")
        ' Save (tool 1) and Delete (tool 2) start disabled. Save is later enabled only by a change
        ' handler or by Enter on an empty number box, and Delete only by FTampil0.
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " + vbCrLf + "<INPUT NO. Komisi> untuk panggil Transaksi Komisi Voucher Elektronik yang sudah ada" + vbCrLf + "<RightMouse> or <F1> Daftar No. Komisi ")
        TTips.SetToolTip(CboDari, "Pilih Nama Supplier ")

        ' The balance update always writes to the "nornemex" database, so the option is hidden
        ' when that is already the main database.
        If NorneMexMod.StrdbMain.ToLower.Trim = "nornemex" Then
            CBoxupdate.Visible = False
        End If

        ' The form opens as a new entry. TBoxCons shows the prefix F_formcode returns for "WOS";
        ' PSaved puts it in front of the number in its messages, and the print form receives it.
        boobaru = True
        strformcode = "WOS"
        Dim Myenter As New ObteNiaTra
        TBoxCons.Text = Myenter.F_formcode(strformcode)

        ' Only captions are set, so each column gets a generated default name when added. All
        ' later code reads the cells by index, not by name.
        Dim mcol0 As New DataColumn
        Dim mcol1 As New DataColumn
        Dim mcol2 As New DataColumn
        Dim mcol3 As New DataColumn
        Dim mcol4 As New DataColumn
        Dim mcol5 As New DataColumn
        Dim mcol6 As New DataColumn
        Dim mcol7 As New DataColumn
        Dim mcol8 As New DataColumn
        Dim mcol9 As New DataColumn
        Dim mcol10 As New DataColumn
        Dim mcol11 As New DataColumn
        Dim mcol12 As New DataColumn
        Dim mcol13 As New DataColumn
        Dim mcol14 As New DataColumn
        Dim mcol15 As New DataColumn
        Dim mcol16 As New DataColumn
        Dim mcol17 As New DataColumn

        mcol0.Caption = "Code"
        mcol1.Caption = "Nama"
        mcol2.Caption = "Code"
        mcol3.Caption = "Nama"
        mcol4.Caption = "Code"
        mcol5.Caption = "Nama"
        mcol6.Caption = "TLD"
        mcol7.Caption = "Nama"
        mcol8.Caption = "SDe"
        mcol9.Caption = "Nama"
        mcol10.Caption = "TLD"
        mcol11.Caption = "RS"
        mcol12.Caption = "Nama"
        mcol13.Caption = "SD"
        mcol14.Caption = "TLD"
        mcol15.Caption = "Nama"
        mcol16.Caption = "SDe"
        mcol17.Caption = "Nama"

        ' Name is added before code, so in DtSup Item(0) is the name shown in CboDari's first
        ' column and Item(1) is the supplier code stored in `cd_from`.
        DtSup.Columns.Add(mcol3)
        DtSup.Columns.Add(mcol2)
        DsSEV.Tables.Add(DtSup)
        ' The three MSISDN tables put the number first and the name second. CBOMSIDNKe therefore
        ' displays and returns the MSISDN, and TboxKeNm gets the name.
        DtTLD.Columns.Add(mcol6)
        DtTLD.Columns.Add(mcol7)
        DsSEV.Tables.Add(DtTLD)
        DtSDe.Columns.Add(mcol8)
        DtSDe.Columns.Add(mcol9)
        DsSEV.Tables.Add(DtSDe)
        DtRS.Columns.Add(mcol11)
        DtRS.Columns.Add(mcol12)
        DsSEV.Tables.Add(DtRS)

        Dim mycon As New MySqlConnection
        ' One connection serves all four reads. Each reader is closed before the next
        ' ExecuteReader, because a MySqlConnection allows only one open reader at a time.
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        Try
            mycon.Open()

            Dim Strcode, Strnama As String
            mySQL = "select `name`,`code` from `master_supplier` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim oReader As MySqlDataReader
            oReader = myCommand.ExecuteReader()

            Do While oReader.Read()
                ' A NULL name or code becomes "", so every lookup row has string cells and the
                ' later "=" comparisons never meet DBNull.
                Strnama = IIf(IsDBNull(oReader("name")), "", oReader("name"))
                Strcode = IIf(IsDBNull(oReader("code")), "", oReader("code"))
                Dim drow As DataRow
                drow = DtSup.NewRow()
                drow(0) = Strnama
                drow(1) = Strcode
                DtSup.Rows.Add(drow)
            Loop
            oReader.Close()

            ' TLD
            DtTLD.Rows.Clear()
            mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)

            oReader = myCommand.ExecuteReader()
            Do While oReader.Read()
                Strnama = IIf(IsDBNull(oReader("name")), "", oReader("name"))
                Strcode = IIf(IsDBNull(oReader("msisdn")), "", oReader("msisdn"))
                Dim drow As DataRow
                drow = DtTLD.NewRow()
                drow(0) = Strcode
                drow(1) = Strnama
                DtTLD.Rows.Add(drow)
            Loop
            oReader.Close()
            ' SDe
            DtSDe.Rows.Clear()
            ' The SD and RS lists keep only rows with `jenis`='1', while the TLD list has no such
            ' filter. A saved entry pointing at an SD or RS number outside that set shows no name
            ' in TboxKeNm.
            mySQL = "select `name`,`msisdn` from `master_sev_sd` where `branch`=@branch and `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)

            oReader = myCommand.ExecuteReader()
            Do While oReader.Read()
                Strnama = IIf(IsDBNull(oReader("name")), "", oReader("name"))
                Strcode = IIf(IsDBNull(oReader("msisdn")), "", oReader("msisdn"))
                Dim drow As DataRow
                drow = DtSDe.NewRow()
                drow(0) = Strcode
                drow(1) = Strnama
                DtSDe.Rows.Add(drow)
            Loop
            oReader.Close()

            ' RS
            DtRS.Rows.Clear()
            mySQL = "select `name`,`msisdn` from `master_sev_rs` where `branch`=@branch and `jenis`='1' order by `name`"
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)

            oReader = myCommand.ExecuteReader()
            Do While oReader.Read()
                Strnama = IIf(IsDBNull(oReader("name")), "", oReader("name"))
                Strcode = IIf(IsDBNull(oReader("msisdn")), "", oReader("msisdn"))
                Dim drow As DataRow
                drow = DtRS.NewRow()
                drow(0) = Strcode
                drow(1) = Strnama
                DtRS.Rows.Add(drow)
            Loop
            oReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        mycon.Close()
        ErrProv.Clear()

        ' New-entry defaults. OldStrMSISDNKe starts as "1" to match the default RBtn1, so keys on
        ' RBtn1 alone do not enable Save. OldJam is the current time as HHmm: at 9:05,
        ' Right("0"+"9",2) gives "09" and Right("0"+"5",2) gives "05", so it is "0905".
        OldStrdst = ""
        OldStrNo = ""
        OldstrDari = ""
        OldstrKet = ""
        OldDTPTgl = Now
        OldDTPTopUp = Now
        OldJam = Microsoft.VisualBasic.Right("0" + Now.Hour.ToString, 2) + Microsoft.VisualBasic.Right("0" + Now.Minute.ToString, 2)
        OldDecJlh = 0
        OldStrMSISDNKe = "1"
        OldStrMSISDNKeNo = ""

        DecJlh = 0
        OldDecModal = 0
        ' Binding the combos to the lookup tables makes each combo row mirror a table row. CboDari
        ' shows name then code, and CBOMSIDNKe shows MSISDN then name.
        With CboDari
            .DataSource = DtSup
            .DisplayLayout.Bands(0).Columns(0).Width = 250
            .DisplayLayout.Bands(0).Columns(1).Width = 50
        End With
        With CBOMSIDNKe
            .DataSource = DtTLD
            .DisplayLayout.Bands(0).Columns(0).Width = 100
            .DisplayLayout.Bands(0).Columns(1).Width = 220
        End With
    End Sub

    ''' <summary>
    ''' Tools are dispatched by position: 0 clears, 1 saves, 2 deletes through PSaved("D"), 3 opens
    ''' the print form as an MDI child of FrmMain with the form-code prefix and print flag, and 4
    ''' closes the form.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                Dim myprint As New FrmKomisiSEVPrint
                Dim mymain As FrmMain = CType(Me.MdiParent, FrmMain)
                myprint.strcons = TBoxCons.Text
                myprint.intfprint = NorneMexMod.intPrint
                myprint.MdiParent = mymain
                myprint.Show()
            Case 4
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Puts the controls and every Old* field back to the same new-entry defaults Load sets. Both
    ''' buttons are disabled, so a further change or Enter is needed before Save returns.
    ''' </summary>
    Sub PClear()
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()

        boobaru = True
        TBoxNo.Text = ""
        DTpTgl.Value = Now
        CboDari.Text = ""
        TBoxKet.Text = ""

        ' Checking RBtn1 when another button was checked runs RBtn1_CheckedChanged, which rebinds
        ' CBOMSIDNKe to DtTLD before the number is cleared.
        RBtn1.Checked = True
        CBOMSIDNKe.Text = ""
        TboxKeNm.Text = ""
        DtpTopUp.Value = Now
        TboxJam.Text = ""
        CEdtJlh.Value = 0
        CEdtModal.Value = 0

        OldStrdst = ""
        OldStrNo = ""
        OldstrDari = ""
        OldstrKet = ""
        OldDTPTgl = Now
        OldDTPTopUp = Now
        OldJam = Microsoft.VisualBasic.Right("0" + Now.Hour.ToString, 2) + Microsoft.VisualBasic.Right("0" + Now.Minute.ToString, 2)
        OldDecJlh = 0
        OldStrMSISDNKe = "1"
        OldStrMSISDNKeNo = ""

        DecJlh = 0
        OldDecModal = 0

        ' FTampil0 disables this box for saved entries so their balance flag cannot change. A new
        ' entry gets it back, unchecked.
        CBoxupdate.Enabled = True
        CBoxupdate.Checked = False

        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Clears the shared browse results in NorneMexMod, shows a modal browse form, and returns the
    ''' picked `trno`. It returns myvar2 unchanged when nothing was picked. The key is matched in
    ''' lower case, and this form itself calls only the "trno" branch, which delegates to FrmBrowse1
    ''' with the form code.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""

        Dim strsql As String
        strsql = ""
        Dim ds As New DataSet
        Select Case LCase(myvar1)
            Case "trno"
                Dim frmbrw As New FrmBrowse1

                frmbrw.strtransaksi = strformcode
                frmbrw.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "trnoxx"

                Dim frmxx As New FrmBrowse
                Dim mycon As New MySqlConnection
                mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' The "trnoxx" branch builds its own grid from the distinct `trhsrnefb` rows of
                ' the branch, ordered by number.
                strsql = "select distinct `trno`,`trdate`,`cd_from`,`dt_topup`,`hour_topup`,`Qty` from `trhsrnefb` a where `branch`=@branch order by `trno`"
                Dim da As New MySqlDataAdapter(strsql, mycon)
                da.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim mycol As New DataColumn
                Dim dincol As String
                Dim jincol As Short
                Dim i As Integer
                Dim mycol1 As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim mycol2 As Infragistics.Win.UltraWinGrid.UltraGridRow
                da.Fill(ds, "MyTable")
                ' Columns are renamed by position, with jincol starting at 0. Any name not listed
                ' in the Select Case keeps its database name.
                For Each mycol In ds.Tables("MyTable").Columns
                    dincol = mycol.ColumnName

                    Select Case mycol.ColumnName
                        Case "trno"
                            dincol = "No. Komisi"
                        Case "trdate"
                            dincol = "Tgl Komisi"
                        Case "cd_from"
                            dincol = "Dari"
                        Case "dt_topup"
                            dincol = "Tgl Top Up"
                        Case "hour_topup"
                            dincol = "Jam Top Up"
                        Case "qty"
                            dincol = "Jumlah Top Up"
                    End Select
                    ds.Tables("MyTable").Columns(jincol).ColumnName = dincol
                    jincol = jincol + 1
                Next
                frmxx.DtGrid.Text = "Daftar Komisi Electric"
                frmxx.DtGrid.DataSource = ds
                frmxx.DtGrid.DataMember = "MyTable"
                frmxx.Name = "frmBrowse"
                Dim jumdat As Integer
                ' Replaces the supplier code in grid column 2 with the supplier name from DtSup;
                ' codes with no match stay as codes. jumdat is incremented before the test, so the
                ' 1st, 3rd, 5th... rows get the khaki shading.
                For Each mycol1 In frmxx.DtGrid.Rows
                    For i = 0 To DtSup.Rows.Count - 1
                        If DtSup.Rows(i).Item(1) = mycol1.Cells(2).Text Then
                            mycol1.Cells(2).Value = DtSup.Rows(i).Item(0)
                            Exit For
                        End If
                    Next
                    jumdat = jumdat + 1
                    If jumdat Mod 2 = 1 Then
                        With mycol1.CellAppearance
                            .BackColor = Color.Khaki
                            .BackColor2 = Color.White
                            .BackGradientStyle = Infragistics.Win.GradientStyle.Default
                        End With
                    End If
                Next
                With frmxx.DtGrid.DisplayLayout.Bands(0)
                    .Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                    .Columns(2).Width = 200
                    .Columns(3).Width = 70
                    .Columns(4).Width = 70
                    .Columns(5).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                    .Columns(5).Width = 200
                    .Columns(5).MaskInput = "{LOC}RP. n,nnn,nnn,nnn,nnn,nnn,nnn.nn"
                End With
                ' Activates the first row whose number starts with the typed text, ignoring case.
                ' Typing "12" activates "120" if that row comes first.
                If myvar2.Trim <> "" Then
                    For Each mycol2 In frmxx.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(mycol2.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            mycol2.Activated = True
                            Exit For
                        End If
                    Next
                End If

                frmxx.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
        End Select
        Return myvar2
    End Function
    ''' <summary>
    ''' Loads entry strtrno into the Old* fields and the controls. It returns True when at least one
    ''' row was read, and the caller compares the result with False. Both buttons stay disabled here
    ''' unless the Delete rule at the end passes.
    ''' </summary>
    Function FTampil0(ByVal strtrno As String) As Object
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()

        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        ' DISTINCT can still return several rows for one number. The loop applies each row in
        ' turn, so the last one read decides what the form shows.
        mySQL = "select distinct `trdate`,`cd_from`,`Remarks`,`to`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Qty`,`dst`,`upd_sa`,modal" _
                       + " from `trhsrnefb` where `branch`=@branch and trno=@trno order by `trno`"
        ' The balance checkbox is locked and cleared during a load. It is ticked again only when
        ' the stored `upd_sa` is "1", so the flag a saved entry was written with cannot be
        ' changed.
        CBoxupdate.Enabled = False
        Dim pes As String = ""
        OldStrdst = ""
        DecJlh = 0
        Dim tampil As Boolean = False
        CBoxupdate.Checked = False
        Try
            mycon.Open()
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            Dim oReader As MySqlDataReader
            Dim j, k As Integer
            oReader = myCommand.ExecuteReader()
            DecJlh = 0
            Do While oReader.Read()
                tampil = True
                boobaru = False
                ' OldStrdst is set to "006" as soon as a row is read and then replaced by the
                ' stored `dst` further down. After the load, only a stored "006" blocks Save and
                ' Delete.
                OldStrdst = "006"
                OldStrNo = strtrno
                OldDTPTgl = IIf(IsDBNull(oReader.GetDateTime("trdate")), Now, oReader.GetDateTime("trdate"))
                OldstrDari = IIf(IsDBNull(oReader("cd_from")), "", oReader("cd_from"))
                OldstrKet = IIf(IsDBNull(oReader("remarks")), "", oReader("remarks"))
                OldDecJlh = IIf(IsDBNull(oReader.GetDecimal("qty")), 0, oReader.GetDecimal("qty"))
                OldDecModal = IIf(IsDBNull(oReader("modal")), 0, oReader("modal"))
                OldStrMSISDNKe = IIf(IsDBNull(oReader("to")), "", oReader("to"))
                OldStrMSISDNKeNo = IIf(IsDBNull(oReader("to_MSISDN")), "", oReader("to_MSISDN"))
                OldDTPTopUp = IIf(IsDBNull(oReader.GetDateTime("dt_topup")), Now, oReader.GetDateTime("dt_topup"))
                OldJam = IIf(IsDBNull(oReader("hour_topup")), "", oReader("hour_topup"))

                pes = IIf(IsDBNull(oReader("upd_sa")), "", oReader("upd_sa"))

                TBoxNo.Text = strtrno
                DTpTgl.Value = OldDTPTgl

                ' The stored supplier code is turned back into its name through DtSup. With no
                ' match, CboDari keeps its previous text.
                For k = 0 To DtSup.Rows.Count - 1
                    If OldstrDari = DtSup.Rows(k).Item(1) Then
                        CboDari.Text = DtSup.Rows(k).Item(0)
                        Exit For
                    End If
                Next

                TBoxKet.Text = OldstrKet
                OldStrdst = IIf(IsDBNull(oReader("dst")), "", oReader("dst"))

                ' `to` selects the target type: "1" is TLD (RBtn1), "2" is SD (RBtn2), "3" is RS
                ' (RBtn3). Each case checks its button, looks up the name, and reads the current
                ' `saldo` of the saved number into DecJlh.
                Select Case OldStrMSISDNKe
                    Case "1"
                        RBtn1.Checked = True
                        For j = 0 To DtTLD.Rows.Count - 1
                            If DtTLD.Rows(j).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtTLD.Rows(j).Item(1)
                                Exit For
                            End If
                        Next
                        DecJlh = MSISDN_stok("tld", OldStrMSISDNKeNo)
                    Case "2"
                        RBtn2.Checked = True
                        For j = 0 To DtSDe.Rows.Count - 1
                            If DtSDe.Rows(j).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtSDe.Rows(j).Item(1)
                                Exit For
                            End If
                        Next
                        DecJlh = MSISDN_stok("sd", OldStrMSISDNKeNo)
                    Case "3"
                        RBtn3.Checked = True
                        For j = 0 To DtRS.Rows.Count - 1
                            If DtRS.Rows(j).Item(0) = OldStrMSISDNKeNo Then
                                TboxKeNm.Text = DtRS.Rows(j).Item(1)
                                Exit For
                            End If
                        Next
                        DecJlh = MSISDN_stok("rs", OldStrMSISDNKeNo)
                End Select

                ' The option button must be set before the number, and the cost after both, because
                ' each CheckedChanged handler swaps the list and clears the number and name, and a
                ' changed number reloads the cost.
                CBOMSIDNKe.Text = OldStrMSISDNKeNo
                CEdtModal.Value = OldDecModal
                DtpTopUp.Value = OldDTPTopUp
                TboxJam.Text = OldJam
                CEdtJlh.Value = OldDecJlh
                If pes = "1" Then CBoxupdate.Checked = True
            Loop
            oReader.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " + ex.Message)
        End Try
        mycon.Close()
        ' Delete needs a found row, a `dst` other than "006", the delete right, and a current
        ' saldo at least as large as the saved amount. A 50,000 entry with saldo 70,000 can be
        ' deleted; with saldo 40,000 it cannot, since deleting takes 50,000 off.
        If tampil = True Then
            If OldStrdst <> "006" And (NorneMexMod.intDelete = 1 And DecJlh >= OldDecJlh) Then
                TBarM.Tools.Item(2).SharedProps.Enabled = True
            End If
        End If
        Me.Cursor = Cursors.Default
        Return tampil
    End Function

    ''' <summary>
    ''' Saves the form, or deletes it when strstat is "D". It checks rights and required fields,
    ''' writes `trhsrnefb`, optionally adjusts the target balance, reports the result and always
    ''' finishes with PClear.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim adaerror As Boolean
        adaerror = False
        Dim Myenter As New ObteNiaTra
        ' Stops only when the user has none of the create, edit and delete rights. A single right
        ' is enough to reach the checks below.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Every failed check marks its own control before exiting, so the user sees all the
        ' problems at once.
        If CboDari.Text.Trim = "" Then
            ErrProv.SetError(CboDari, "Sumber Komisi(Dari) tidak boleh kosong")
            adaerror = True
        End If
        If RBtn1.Checked = False And RBtn2.Checked = False And RBtn3.Checked = False Then
            ErrProv.SetError(Label15, "MSISDN Ke harus dipilih")
            adaerror = True
        End If
        If CBOMSIDNKe.Text.Trim = "" Then
            ErrProv.SetError(CBOMSIDNKe, "MSISDN Ke tidak boleh kosong")
            adaerror = True
        End If
        If CEdtJlh.Value = 0 Then
            ErrProv.SetError(CEdtJlh, "Amount (Rp) tidak boleh nol(0)")
            adaerror = True
        End If
        ' On a loaded entry the number box must still hold the loaded number. The UPDATE and
        ' DELETE are keyed on that text.
        If boobaru = False Then
            If TBoxNo.Text.Trim <> OldStrNo.Trim Then
                ErrProv.SetError(TBoxNo, "NO. Komisi tidak boleh diganti")
                adaerror = True
            End If
        End If
        If adaerror = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim mycon As New MySqlConnection
        Dim strtrno As Integer
        myCommand = New MySqlCommand(mySQL, mycon)
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = ""
        Dim myDTPTgl, myDTPTopUp, myJam, myCDFRom, myTo As String
        ' Dates are sent as eight-digit year-month-day strings, so time of day never reaches
        ' `trdate` or `dt_topup`.
        myDTPTgl = DTpTgl.Value.ToString("yyyyMMdd")
        myDTPTopUp = DtpTopUp.Value.ToString("yyyyMMdd")
        myJam = TboxJam.Text
        myCDFRom = ""
        myTo = ""

        ' Validation has already required a checked button, so myTo ends as "1", "2" or "3",
        ' matching the codes FTampil0 reads back.
        If RBtn1.Checked = True Then
            myTo = "1"
        End If
        If RBtn2.Checked = True Then
            myTo = "2"
        End If
        If RBtn3.Checked = True Then
            myTo = "3"
        End If

        Dim pes As String = ""
        If CBoxupdate.Checked = True Then pes = "1"


        Dim i As Integer
        Dim decidr As Decimal
        Try
            mycon.Open()
            If boobaru = True Then
                ' A new entry gets its number only now, from the branch and form code. A result of
                ' 0 stops the save with a message before anything is written.
                strtrno = Myenter.F_Generate(NorneMexMod.strgbra, strformcode)
                If strtrno = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    Exit Sub
                End If
            Else
                ' On edit the number is parsed from the box. Text that is not an integer raises,
                ' and the Catch below shows the message.
                strtrno = Integer.Parse(TBoxNo.Text)
            End If

            ' The supplier code is found by matching the displayed name against the combo rows. If
            ' no row matches, myCDFRom stays "" and that is what gets stored.
            For i = 0 To CboDari.Rows.Count - 1
                If CboDari.Text = CboDari.Rows(i).Cells(0).Text Then
                    myCDFRom = CboDari.Rows(i).Cells(1).Text
                    Exit For
                End If
            Next

            mySQL = ""
            If strstat = "D" Then
                ' Removes every row of this number in the branch, which covers the case where
                ' FTampil0 saw several.
                mySQL = "DELETE FROM trhsrnefb WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycon)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(strtrno))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    ' An INSERT writes all columns and stamps `user_edit`/`grpe`; the UPDATE path
                    ' stamps `user_update`/`grpu` instead.
                    mySQL = "INSERT INTO trhsrnefb(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`cd_from`,`Remarks`,`to`,`to_MSISDN`,`dt_topup`,`hour_topup`,`Qty`,`upd_sa`,modal)"
                    mySQL = mySQL + " VALUES(@user,@grp,@branch,@trno,@trdate,@cd_from,@remarks,@to,@to_msisdn,@dt_topup,@hour_topup,@qty,@upd_sa,@modal)"

                Else
                    ' The UPDATE lists only the columns that differ from the Old* snapshot, and
                    ' dates are compared by day. If only remarks and amount changed, the result is
                    ' "UPDATE `trhsrnefb` SET
                    ' `user_update`=@user,`grpu`=@grp,`remarks`=@remarks,`qty`=@qty WHERE ...".
                    ' `upd_sa` is never part of it.
                    If DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL + ",`trdate`=@trdate"
                        End If
                    End If
                    If TBoxKet.Text <> OldstrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL + ",`remarks`=@remarks"
                        End If
                    End If
                    If myCDFRom <> OldstrDari Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_from`=@cd_from"
                        Else
                            mySQL = mySQL + ",`cd_from`=@cd_from"
                        End If
                    End If
                    If myTo <> OldStrMSISDNKe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`to`=@to"
                        Else
                            mySQL = mySQL + ",`to`=@to"
                        End If
                    End If
                    If CBOMSIDNKe.Text <> OldStrMSISDNKeNo Then
                        If mySQL.Trim = "" Then
                            mySQL = "`to_MSISDN`=@to_msisdn"
                        Else
                            mySQL = mySQL + ",`to_MSISDN`=@to_msisdn"
                        End If
                    End If
                    If myJam <> OldJam Then
                        If mySQL.Trim = "" Then
                            mySQL = "`hour_topup`=@hour_topup"
                        Else
                            mySQL = mySQL + ",`hour_topup`=@hour_topup"
                        End If
                    End If
                    If DtpTopUp.Value.ToString("yyyyMMdd") <> OldDTPTopUp.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_topup`=@dt_topup"
                        Else
                            mySQL = mySQL + ",`dt_topup`=@dt_topup"
                        End If
                    End If
                    If CEdtJlh.Value <> OldDecJlh Then
                        If mySQL.Trim = "" Then
                            mySQL = "`qty`=@qty"
                        Else
                            mySQL = mySQL + ",`qty`=@qty"
                        End If
                    End If
                    If CEdtModal.Value <> OldDecModal Then
                        If mySQL.Trim = "" Then
                            mySQL = "`modal`=@modal"
                        Else
                            mySQL = mySQL + ",`modal`=@modal"
                        End If
                    End If

                    ' With no changed column, mySQL stays "" and no statement is sent. The balance
                    ' step below still runs.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," + mySQL
                        mySQL = "UPDATE `trhsrnefb` SET " + mySQL + " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                If mySQL <> "" Then
                    ' Every parameter is bound each time, so one block serves the INSERT and any
                    ' subset of UPDATE columns.
                    myCommand = New MySqlCommand(mySQL, mycon)
                    myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(strtrno))
                    myCommand.Parameters.AddWithValue("@trdate", myDTPTgl)
                    myCommand.Parameters.AddWithValue("@cd_from", myCDFRom)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.Parameters.AddWithValue("@to", myTo)
                    myCommand.Parameters.AddWithValue("@to_msisdn", CBOMSIDNKe.Text)
                    myCommand.Parameters.AddWithValue("@dt_topup", myDTPTopUp)
                    myCommand.Parameters.AddWithValue("@hour_topup", myJam)
                    myCommand.Parameters.AddWithValue("@qty", CEdtJlh.Value)
                    myCommand.Parameters.AddWithValue("@upd_sa", pes)
                    myCommand.Parameters.AddWithValue("@modal", CEdtModal.Value)
                    myCommand.ExecuteNonQuery()
                End If
            End If

            ' The balance step runs only when the box is ticked. For a loaded entry the box
            ' mirrors its stored `upd_sa`, so edits and deletes move balances only for entries
            ' first saved with it.
            If CBoxupdate.Checked = True Then
                mycon.Close()
                ' The balance tables are written on a fresh connection to the "nornemex" database,
                ' not StrdbMain. The entry statement above has already executed, so an error here
                ' leaves it in place and only the Catch message reports it.
                mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, "nornemex")
                mycon.Open()

                ' This audit prefix starts the SET list of every balance statement built below.
                mySQL = "`user_update`=@user,`grpu`=@grp,"

                ' Delete takes the saved entry's amount off its saved target's `bbq` and `saldo`,
                ' and a new entry adds it.
                ' For the same MSISDN and amount, a saved-then-deleted entry nets to zero.
                If strstat = "D" Then
                    ' Delete works from the saved type and number in the Old* fields, not from the
                    ' controls, which may have been changed before pressing Delete.
                    If OldStrMSISDNKe = "1" Then
                        mySQL = "UPDATE `master_sev_tld` SET " + mySQL + "`bbq`=`bbq`-@jlh,`saldo`=`saldo`-@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                    End If
                    If OldStrMSISDNKe = "2" Then
                        mySQL = "UPDATE `master_sev_sd` SET " + mySQL + "`bbq`=`bbq`-@jlh,`saldo`=`saldo`-@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                    End If
                    If OldStrMSISDNKe = "3" Then
                        mySQL = "UPDATE `master_sev_rs` SET " + mySQL + "`bbq`=`bbq`-@jlh,`saldo`=`saldo`-@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                    End If
                    myCommand = New MySqlCommand(mySQL, mycon)
                    myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@jlh", OldDecJlh)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", OldStrMSISDNKeNo)
                    myCommand.ExecuteNonQuery()

                ElseIf boobaru = True Then

                    ' A new entry adds the whole amount to the number now shown in the combo, in
                    ' the table of the checked button.
                    If RBtn1.Checked = True Then
                        mySQL = "UPDATE `master_sev_tld` SET " + mySQL + "`bbq`=`bbq`+@jlh,`saldo`=`saldo`+@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                    End If
                    If RBtn2.Checked = True Then
                        mySQL = "UPDATE `master_sev_sd` SET " + mySQL + "`bbq`=`bbq`+@jlh,`saldo`=`saldo`+@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                    End If
                    If RBtn3.Checked = True Then
                        mySQL = "UPDATE `master_sev_rs` SET " + mySQL + "`bbq`=`bbq`+@jlh,`saldo`=`saldo`+@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                    End If
                    myCommand = New MySqlCommand(mySQL, mycon)
                    myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@jlh", CEdtJlh.Value)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNKe.Text)
                    myCommand.ExecuteNonQuery()

                Else
                    ' On edit only the difference is applied. An entry saved at 50,000 and changed
                    ' to 80,000 adds 30,000 to `bbq` and `saldo`; changed to 20,000 it adds
                    ' -30,000. A changed target number or type first takes the saved amount off the
                    ' saved target, and the new one gets the whole amount. Nothing is sent when the
                    ' amount and the target are unchanged.
                    decidr = 0
                    Dim decold As Decimal = OldDecJlh
                    If myTo <> OldStrMSISDNKe Or CBOMSIDNKe.Text <> OldStrMSISDNKeNo Then
                        ' The saved target's table comes from the saved type; anything other than
                        ' "2" or "3" falls back to TLD. Moving a 50,000 TLD entry to an SD number
                        ' at 80,000 subtracts 50,000 from the old TLD row and then adds 80,000 - 0
                        ' = 80,000 to the SD row.
                        Dim strtabel As String = IIf(OldStrMSISDNKe = "2", "master_sev_sd", IIf(OldStrMSISDNKe = "3", "master_sev_rs", "master_sev_tld"))
                        myCommand = New MySqlCommand("UPDATE `" + strtabel + "` SET " + mySQL + "`bbq`=`bbq`-@jlh,`saldo`=`saldo`-@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn", mycon)
                        myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                        myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                        myCommand.Parameters.AddWithValue("@jlh", OldDecJlh)
                        myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        myCommand.Parameters.AddWithValue("@msisdn", OldStrMSISDNKeNo)
                        myCommand.ExecuteNonQuery()
                        decold = 0
                    End If
                    If CEdtJlh.Value <> decold Then

                        decidr = CEdtJlh.Value - decold

                        If RBtn1.Checked = True Then
                            mySQL = "UPDATE `master_sev_tld` SET " + mySQL + "`bbq`=`bbq`+@jlh,`saldo`=`saldo`+@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                        End If
                        If RBtn2.Checked = True Then
                            mySQL = "UPDATE `master_sev_sd` SET " + mySQL + "`bbq`=`bbq`+@jlh,`saldo`=`saldo`+@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                        End If
                        If RBtn3.Checked = True Then
                            mySQL = "UPDATE `master_sev_rs` SET " + mySQL + "`bbq`=`bbq`+@jlh,`saldo`=`saldo`+@jlh WHERE `branch`=@branch AND `msisdn`=@msisdn"
                        End If
                        myCommand = New MySqlCommand(mySQL, mycon)
                        myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                        myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                        myCommand.Parameters.AddWithValue("@jlh", decidr)
                        myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNKe.Text)
                        myCommand.ExecuteNonQuery()
                    End If
                End If
            End If
            ' The message shows the prefix and number joined by a dot, for example "<prefix>.125"
            ' for number 125.
            strpes = ""
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim + "." + CStr(strtrno) + " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim + "." + CStr(strtrno) + " telah disimpan ")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " + myerror.Message)
        End Try
        ' The connection is closed and the form cleared after a caught error too, so the entered
        ' values are not kept for a retry.
        mycon.Close()
        Me.Cursor = Cursors.Default
        PClear()
    End Sub

    ''' <summary>
    ''' F1 opens the browse list. Enter with a number loads it, and a number not found clears the
    ''' form. Enter on an empty box enables Save for a new entry when the user may create.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil0(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. Komisi tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            ElseIf NorneMexMod.intCreate = 1 And boobaru = True Then
                TBarM.Tools.Item(1).SharedProps.Enabled = True
            End If
            ' Focus moves on to the next field in the Enter chain only after a successful load or
            ' an empty Enter.
            DTpTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = MouseButtons.Right Then TBoxNo.Text = FBrw("trno", TBoxNo.Text)
    End Sub

    ''' <summary>
    ''' The Save rule used by every change handler below: the create right on a new entry, or the
    ''' edit right on a loaded entry whose `dst` is not "006". The date is compared by day, so
    ''' changing only the time never enables Save.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTpTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CboDari.Focus()
            Case Else
                If DTpTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Cells(0) holds the supplier name and Cells(1) the code. Save is enabled only when the row
    ''' matching the typed name carries a code different from the loaded one.
    ''' </summary>
    Private Sub CboDari_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboDari.KeyUp
        Dim i As Integer
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                For i = 0 To CboDari.Rows.Count - 1
                    If CboDari.Text = CboDari.Rows(i).Cells(0).Value Then
                        If CboDari.Rows(i).Cells(1).Value <> OldstrDari Then
                            If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                                TBarM.Tools.Item(1).SharedProps.Enabled = True
                            End If
                        End If
                        Exit For
                    End If
                Next
        End Select
    End Sub
    ''' <summary>
    ''' Applies the same check when a supplier is picked with the mouse, which raises no KeyUp.
    ''' </summary>
    Private Sub CboDari_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDari.ValueChanged
        Dim i As Integer
        For i = 0 To CboDari.Rows.Count - 1
            If CboDari.Text = CboDari.Rows(i).Cells(0).Value Then
                If CboDari.Rows(i).Cells(1).Value <> OldstrDari Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Remarks are compared verbatim, so adding or removing a trailing space counts as a change.
    ''' </summary>
    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                RBtn1.Focus()
            Case Else
                If TBoxKet.Text <> OldstrKet Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Clicking a type moves straight to the number combo. The CheckedChanged handlers have already
    ''' rebound its list.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        CBOMSIDNKe.Focus()
    End Sub

    ''' <summary>
    ''' Non-Enter keys on a type button compare that button's code with the saved type, so focusing
    ''' a different type and pressing an arrow key can enable Save.
    ''' </summary>
    Private Sub RBtn1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtn1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBOMSIDNKe.Focus()
            Case Else
                If "1" <> OldStrMSISDNKe Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        CBOMSIDNKe.Focus()
    End Sub
    Private Sub RBtn2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtn2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBOMSIDNKe.Focus()
            Case Else
                If "2" <> OldStrMSISDNKe Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub


    Private Sub RBtn3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn3.Click
        CBOMSIDNKe.Focus()
    End Sub
    Private Sub RBtn3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RBtn3.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CBOMSIDNKe.Focus()
            Case Else
                If "3" <> OldStrMSISDNKe Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' When the number differs from the saved one, the name is looked up in the list of the checked
    ''' type and left unchanged if absent. The cost is then reloaded through Fmodal, replacing any
    ''' cost typed earlier.
    ''' </summary>
    Private Sub CBOMSIDNKe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBOMSIDNKe.ValueChanged
        If CBOMSIDNKe.Text <> OldStrMSISDNKeNo Then
            Dim i, j, k As Integer
            If RBtn1.Checked = True Then
                For i = 0 To DtTLD.Rows.Count - 1
                    If DtTLD.Rows(i).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtTLD.Rows(i).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RBtn2.Checked = True Then
                For j = 0 To DtSDe.Rows.Count - 1
                    If DtSDe.Rows(j).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtSDe.Rows(j).Item(1)
                        Exit For
                    End If
                Next
            End If
            If RBtn3.Checked = True Then
                For k = 0 To DtRS.Rows.Count - 1
                    If DtRS.Rows(k).Item(0) = CBOMSIDNKe.Text Then
                        TboxKeNm.Text = DtRS.Rows(k).Item(1)
                        Exit For
                    End If
                Next
            End If
            CEdtModal.Value = Fmodal()
            If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                TBarM.Tools.Item(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' This check compares the combo's Value, while ValueChanged compares its Text.
    ''' </summary>
    Private Sub CBOMSIDNKe_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBOMSIDNKe.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DtpTopUp.Focus()
            Case Else
                If CBOMSIDNKe.Value <> OldStrMSISDNKeNo Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    Private Sub DtpTopUp_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpTopUp.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TboxJam.Focus()
            Case Else
                If DtpTopUp.Value.ToString("yyyyMMdd") <> OldDTPTopUp.ToString("yyyyMMdd") Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The hour is free text compared verbatim with OldJam, which is stored as HHmm.
    ''' </summary>
    Private Sub TBoxJam_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TboxJam.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtJlh.Focus()
            Case Else
                If TboxJam.Text <> OldJam Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' On a saved entry, lowering the amount may not take more than the current saldo of the saved
    ''' number. Saved 50,000 with saldo 10,000: typing 30,000 gives 50,000 - 30,000 = 20,000 &gt;
    ''' 10,000, so the amount resets to 50,000 with a message. Typing 45,000 (difference 5,000) is
    ''' accepted.
    ''' </summary>
    Private Sub CEdtJlh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtJlh.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtModal.Focus()
            Case Else
                If CEdtJlh.Value <> OldDecJlh Then
                    If boobaru = False Then
                        ' The table follows the checked button but the number is the saved one.
                        ' With no button checked the kind is "", and MSISDN_stok returns 0.
                        DecJlh = MSISDN_stok(IIf(RBtn1.Checked = True, "tld", IIf(RBtn2.Checked = True, "sd", IIf(RBtn3.Checked = True, "rs", ""))), OldStrMSISDNKeNo)
                        If OldDecJlh - CEdtJlh.Value > DecJlh Then
                            CEdtJlh.Value = OldDecJlh
                            ErrProv.SetError(CEdtJlh, "Amount (Rp). hanya " + CStr(DecJlh))
                        End If
                    End If
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' These handlers run when a button becomes checked. They swap the number list to the chosen
    ''' type and clear the number and name, so a number from another type cannot stay selected.
    ''' </summary>
    Private Sub RBtn1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.CheckedChanged
        If RBtn1.Checked = True Then
            CBOMSIDNKe.DataSource = DtTLD
            CBOMSIDNKe.Text = ""
            TboxKeNm.Text = ""
        End If
    End Sub
    Private Sub RBtn2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.CheckedChanged
        If RBtn2.Checked = True Then
            CBOMSIDNKe.DataSource = DtSDe
            CBOMSIDNKe.Text = ""
            TboxKeNm.Text = ""
        End If
    End Sub
    Private Sub RBtn3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn3.CheckedChanged
        If RBtn3.Checked = True Then
            CBOMSIDNKe.DataSource = DtRS
            CBOMSIDNKe.Text = ""
            TboxKeNm.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Returns the `saldo` of strMsisdn in the branch from the table named by "tld", "sd" or "rs".
    ''' It returns 0 when there is no row, the kind is unknown, or an error occurs, and the last row
    ''' read wins if several match. It reads from StrdbMain, while PSaved writes balances to
    ''' "nornemex".
    ''' </summary>
    Public Function MSISDN_stok(ByVal strjenis As String, ByVal strMsisdn As String) As Decimal
        Dim mycon As New MySqlConnection
        MSISDN_stok = 0
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycon.Open()
            mySQL = ""
            Select Case strjenis
                Case "tld"
                    mySQL = "select `saldo` from `master_sev_tld` where `branch`=@branch and msisdn=@msisdn"
                    myCommand = New MySqlCommand(mySQL, mycon)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", strMsisdn)
                    Dim oReader As MySqlDataReader
                    oReader = myCommand.ExecuteReader()
                    Do While oReader.Read()
                        MSISDN_stok = IIf(IsDBNull(oReader.GetDecimal("saldo")), 0, oReader.GetDecimal("saldo"))
                    Loop
                    oReader.Close()
                Case "sd"
                    mySQL = "select `saldo` from `master_sev_sd` where `branch`=@branch and msisdn=@msisdn"
                    myCommand = New MySqlCommand(mySQL, mycon)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", strMsisdn)
                    Dim oReader As MySqlDataReader
                    oReader = myCommand.ExecuteReader()
                    Do While oReader.Read()
                        MSISDN_stok = IIf(IsDBNull(oReader.GetDecimal("saldo")), 0, oReader.GetDecimal("saldo"))
                    Loop
                    oReader.Close()
                Case "rs"
                    mySQL = "select `saldo` from `master_sev_rs` where `branch`=@branch and msisdn=@msisdn"
                    myCommand = New MySqlCommand(mySQL, mycon)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@msisdn", strMsisdn)
                    Dim oReader As MySqlDataReader
                    oReader = myCommand.ExecuteReader()
                    Do While oReader.Read()
                        MSISDN_stok = IIf(IsDBNull(oReader.GetDecimal("saldo")), 0, oReader.GetDecimal("saldo"))
                    Loop
                    oReader.Close()
            End Select

        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        mycon.Close()
    End Function

    ''' <summary>
    ''' Enter has no action here because the cost is the last field of the chain. Any other key
    ''' enables Save when the cost differs from the saved one.
    ''' </summary>
    Private Sub CEdtModal_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtModal.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
            Case Else
                If CEdtModal.Value <> OldDecModal Then
                    If (NorneMexMod.intCreate = 1 And boobaru = True) Or (NorneMexMod.intEdit = 1 And (boobaru = False And OldStrdst <> "006")) Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True
                    End If
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Returns `hrg_modal` for the trimmed number in the table of the checked type, taking the
    ''' first row by name. A NULL, a missing row or an error gives 0. CBOMSIDNKe_ValueChanged calls
    ''' it each time the number changes.
    ''' </summary>
    Public Function Fmodal() As Decimal
        Fmodal = 0
        Dim mycon As New MySqlConnection
        mycon = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycon.Open()
            mySQL = ""
            If RBtn1.Checked = True Then
                mySQL = "select `hrg_modal` from `master_sev_tld` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If
            If RBtn2.Checked = True Then
                mySQL = "select `hrg_modal` from `master_sev_sd` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If
            If RBtn3.Checked = True Then
                mySQL = "select `hrg_modal` from `master_sev_rs` where `branch`=@branch and msisdn=@msisdn order by `name`"
            End If
            myCommand = New MySqlCommand(mySQL, mycon)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@msisdn", CBOMSIDNKe.Text.Trim)
            Dim oReader As MySqlDataReader
            oReader = myCommand.ExecuteReader()

            Do While oReader.Read()
                Fmodal = IIf(IsDBNull(oReader("hrg_modal")), 0, oReader("hrg_modal"))
                Exit Do
            Loop
            oReader.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " + myerror.Message)
        End Try
        mycon.Close()
    End Function
End Class
