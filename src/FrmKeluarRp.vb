Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Documents.Excel
Imports System.Data.SqlClient
Imports System.Globalization.NumberStyles
Imports System.Globalization.NumberFormatInfo
Imports MySql.Data.MySqlClient
Imports LumenWorks.Framework.IO.Csv
Public Class FrmKeluarRp
    ''' <summary>
    ''' Helper whose F_con method builds the MySQL connection that every database method here opens
    ''' and closes for itself.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Its F_frmrights is called with the user group and "sinrp" when the form loads and each time
    ''' it gets focus, before the toolbar buttons are set.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds a new, unsaved entry. FTampil0 sets it False once a stored number
    ''' is found, and PClear sets it back to True. It decides between INSERT and UPDATE in PSaved
    ''' and which right (create or edit) enables Save.
    ''' </summary>
    Dim boobaru As Boolean
    Dim mycn As New MySqlConnection

    ''' <summary>
    ''' Shared by MSISDN_Isi, FTampil0 and PSaved, each of which overwrites it before use. PSaved
    ''' also builds its UPDATE column list in it piece by piece.
    ''' </summary>
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Values of the loaded entry as read by FTampil0. The change handlers compare the controls
    ''' against them to enable Save, and PSaved compares against them to choose which columns go
    ''' into the UPDATE. OldStrdst holds the stored dst value; "006" locks the entry against editing
    ''' and deleting.
    ''' </summary>
    Dim OldStrTipe, OldStrno, Oldstrproduk, Oldstrproduk1, OldStrket, OldStrdst, OldStrCus As String
    Dim OldDecJlh As Decimal
    Dim OldDttgl As Date
    ''' <summary>
    ''' DtProduk holds product code and description; DtSEV holds MSISDN and name. Column 0 is always
    ''' the code and column 1 the display name, and the lookups by index in FTampil0 rely on that
    ''' order.
    ''' </summary>
    Dim DtProduk As New DataTable
    Dim DtSEV As New DataTable

    Private Sub FrmKeluarRp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each time the form is activated, the cursor goes back to the number box, which is the
        ' entry point for loading or starting an entry.
        TBoxNo.Select()
    End Sub

    Private Sub FrmKeluarRp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "sinrp")
        ' Toolbar tools are addressed by index: 0 New, 1 Save, 2 Delete, 3 Print, 4 Exit, as in
        ' TbarM_ToolClick. Delete is switched off on every focus and only FTampil0 turns it back
        ' on. Print is enabled when either intPreview or intPrint is 1.
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmKeluarRp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "sinrp")
        ' Save and Delete start disabled. Save is enabled later by the change handlers or by Enter
        ' on an empty number box.
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If

        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " + vbCrLf + _
        "<INPUT NO. Mutasi> untuk panggil Transaksi Mutasi Voucher Elektronik yang sudah ada" + vbCrLf + _
        "<RightMouse> or <F1> Daftar No. Mutasi ")

        TTips.SetToolTip(CBoProduk, "Pilih Nama Produk atau MSISDN Electric")
        TTips.SetToolTip(CEdtJlh, "Jumlah Rp. yang akan dimutasi keluar")

        boobaru = True
        ErrProv.Clear()

        ' Form code for this transaction type. It is passed to the browse dialog and to F_Generate
        ' for new numbers. TBoxCons shows what F_formcode returns for it, and that text prefixes
        ' the result messages and is handed to the print form.
        strformcode = "WKR"
        Dim Ef As New ObteNiaTra

        TBoxCons.Text = Ef.F_formcode(strformcode)

        ' The columns are added only here, so Load must run once. Later calls reuse both tables
        ' and clear only their rows. The columns get no names, so all code reaches them by index 0
        ' and 1.
        Dim MyKode As New DataColumn
        Dim MyNama As New DataColumn
        Dim MyKode1 As New DataColumn
        Dim MyNama1 As New DataColumn

        MyKode.Caption = "Kode"
        MyNama.Caption = "Nama"
        MyKode1.Caption = "Kode"
        MyNama1.Caption = "Nama"

        DtProduk.Columns.Add(MyKode)
        DtProduk.Columns.Add(MyNama)
        DtSEV.Columns.Add(MyKode1)
        DtSEV.Columns.Add(MyNama1)

        CBoProduk.DataSource = DtProduk
        ' Widths apply to band 0 of the product table: 100 for the code and 250 for the name.
        CBoProduk.DisplayLayout.Bands(0).Columns(0).Width = 100
        CBoProduk.DisplayLayout.Bands(0).Columns(1).Width = 250

        ' Baseline for a fresh entry: type "1" (product) and today's date, so the date handlers
        ' see no change until the user picks another day.
        OldStrTipe = "1"
        OldStrno = ""
        Oldstrproduk = ""
        Oldstrproduk1 = ""
        OldStrket = ""
        OldStrdst = ""
        OldStrCus = ""
        OldDecJlh = 0
        OldDttgl = Now.Date()
        ' Fills DtProduk with the non-category-3 products, matching RBtn1 being the default type.
        MSISDN_Isi("produk")
    End Sub

    ''' <summary>
    ''' Loads the lists for the chosen type. For "tld", "sd" or "rs" it first fills DtSEV with this
    ''' branch's MSISDNs from the matching master table. Then it always reloads DtProduk: category 3
    ''' products for those three types, all other products for "produk". Finally it binds the
    ''' combos. For "produk", CBoProduk gets the products and the second combo is hidden. For the
    ''' other types, CBoProduk lists MSISDNs and CBoProduk1 the category 3 products.
    ''' </summary>
    Sub MSISDN_Isi(ByVal strjenis As String)
        Dim mycn As New MySqlConnection
        Dim drMySQL As MySqlDataReader
        Dim mydtr1 As DataRow
        Dim mydtr2 As DataRow
        Dim mydtr3 As DataRow
        Dim mydtr4 As DataRow

        Dim Vket, Vkode As String
        ' A new connection is built and opened on each call. It is closed after the Try block, so
        ' it is also closed when a query fails.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            mySQL = ""
            Select Case strjenis
                Case "tld"
                    DtSEV.Rows.Clear()
                    mySQL = "select `name`,`msisdn` from `master_sev_tld` where `branch`=@branch order by `msisdn`"
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    drMySQL = myCommand.ExecuteReader
                    While drMySQL.Read()
                        ' A NULL name or msisdn becomes an empty string, so a row is still added
                        ' with a blank cell instead of being skipped.
                        Vket = IIf(IsDBNull(drMySQL("name")) = True, "", drMySQL("name"))
                        Vkode = IIf(IsDBNull(drMySQL("msisdn")) = True, "", drMySQL("msisdn"))
                        mydtr1 = DtSEV.NewRow
                        mydtr1.Item(0) = Vkode
                        mydtr1.Item(1) = Vket
                        DtSEV.Rows.Add(mydtr1)
                    End While

                    drMySQL.Close()
                Case "sd"
                    DtSEV.Rows.Clear()
                    ' Unlike the tld table, the sd and rs tables are also filtered to jenis '1'.
                    mySQL = "select `name`,`msisdn` from `master_sev_sd` where `branch`=@branch and `jenis`='1' order by `msisdn`"
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    drMySQL = myCommand.ExecuteReader
                    While drMySQL.Read()
                        Vket = IIf(IsDBNull(drMySQL("name")) = True, "", drMySQL("name"))
                        Vkode = IIf(IsDBNull(drMySQL("msisdn")) = True, "", drMySQL("msisdn"))
                        mydtr2 = DtSEV.NewRow
                        mydtr2.Item(0) = Vkode
                        mydtr2.Item(1) = Vket
                        DtSEV.Rows.Add(mydtr2)
                    End While
                    drMySQL.Close()
                Case "rs"
                    DtSEV.Rows.Clear()
                    mySQL = "select `name`,`msisdn` from `master_sev_rs` where `branch`=@branch and `jenis`='1' order by `msisdn`"
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    drMySQL = myCommand.ExecuteReader
                    While drMySQL.Read()
                        Vket = IIf(IsDBNull(drMySQL("name")) = True, "", drMySQL("name"))
                        Vkode = IIf(IsDBNull(drMySQL("msisdn")) = True, "", drMySQL("msisdn"))
                        mydtr3 = DtSEV.NewRow
                        mydtr3.Item(0) = Vkode
                        mydtr3.Item(1) = Vket
                        DtSEV.Rows.Add(mydtr3)
                    End While
                    drMySQL.Close()
                ' For "produk" DtSEV keeps whatever rows it already had, because only the product
                ' table is bound in that case.
                Case "produk"

            End Select
            DtProduk.Rows.Clear()
            ' Example: RBtn1 passes "produk" and gets every product whose category is not '3'.
            ' RBtn2, RBtn3 and RBtn4 get only category '3' products, shown in CBoProduk1.
            If strjenis = "produk" Then
                mySQL = "select `product`,`desc` from `master_product` where category<>'3' order by `product`"
            Else
                mySQL = "select `product`,`desc` from `master_product` where category='3' order by `product`"
            End If
            myCommand = New MySqlCommand(mySQL, mycn)
            drMySQL = myCommand.ExecuteReader
            While drMySQL.Read()
                Vket = IIf(IsDBNull(drMySQL("desc")) = True, "", drMySQL("desc"))
                Vkode = IIf(IsDBNull(drMySQL("product")) = True, "", drMySQL("product"))
                mydtr4 = DtProduk.NewRow
                mydtr4.Item(0) = Vkode
                mydtr4.Item(1) = Vket
                DtProduk.Rows.Add(mydtr4)
            End While
            drMySQL.Close()

            If strjenis = "produk" Then
                CBoProduk.DataSource = DtProduk
                CBoProduk1.Visible = False
                Label6.Visible = False
            Else
                CBoProduk.DataSource = DtSEV
                CBoProduk1.DataSource = DtProduk
                CBoProduk1.Visible = True
                Label6.Visible = True

            End If

        Catch myerror As Exception
            ' Any failure shows the message and leaves the lists as far as they were filled. The
            ' connection is still closed below.
            MessageBox.Show("Error Code " & myerror.Message)

        End Try
        mycn.Close()
    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Dispatch is by tool position, so reordering the toolbar changes which action runs. Save
        ' and Delete share PSaved, and "D" selects deletion.
        Select Case e.Tool.Index
            Case 0 'New
                Call PClear()
            Case 1 'Save
                Call PSaved("")
            Case 2 'Delete
                Call PSaved("D")
            Case 3 'Print
                ' Opens the print form as a child of the same MDI parent. It gets the TBoxCons
                ' text and the print right, so it works from the form code rather than from the
                ' entry number.
                Dim thisform As New FrmKeluarRpPrint
                Dim myform As FrmMain
                myform = Me.MdiParent
                thisform.strcons = TBoxCons.Text
                thisform.intfprint = NorneMexMod.intPrint
                thisform.MdiParent = myform
                thisform.Show()
            Case 4 'Exit
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Puts the form back into new-entry mode. It disables Save and Delete, empties every field and
    ''' every Old* baseline, selects the default type and customer buttons, and reloads the product
    ''' list. It runs after New, after every save or delete attempt that reaches the end of PSaved,
    ''' and when a typed number is not found.
    ''' </summary>
    Sub PClear()
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True
        TBoxNo.Text = ""
        DTpTgl.Value = Now
        TBoxKet.Text = ""
        RBtn1.Checked = True
        RBtnNCab.Checked = True
        CBoProduk.Text = ""
        CBoProduk1.Text = ""
        TboxNm.Text = ""

        CEdtJlh.Value = 0
        OldStrdst = ""
        OldStrTipe = ""
        Oldstrproduk = ""
        Oldstrproduk1 = ""
        OldStrno = ""
        OldStrCus = ""
        OldStrket = ""
        OldDttgl = Now
        OldDecJlh = 0

        MSISDN_Isi("produk")
        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Opens the transaction browser for "trno" and returns the number picked there. The shared
    ''' mybrw slots are cleared first, so an empty mybrw1 means nothing was picked and the caller's
    ''' current text is returned unchanged. Any other myvar1 also returns myvar2 unchanged.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        Dim ds1 As DataSet
        Dim strret As String
        Dim brw1 As FrmBrowse1

        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""

        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""
        strret = ""
        ds1 = New DataSet
        Select Case LCase(myvar1)
            Case "trno"
                brw1 = New FrmBrowse1
                brw1.strtransaksi = strformcode
                ' Modal call: mybrw1 is read only after the dialog has closed.
                brw1.ShowDialog()
                brw1.Dispose()

                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Loads a stored entry by number for this branch into the form and returns True if at least
    ''' one row matched. It has no declared return type, and callers assign the result to a Boolean.
    ''' </summary>
    Function FTampil0(ByVal strtrno As String)

        Dim vret As Boolean
        Dim mycn As New MySqlConnection
        ' Save and Delete are disabled before the lookup, so a failed or empty lookup leaves them
        ' off.
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ErrProv.Clear()

        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = "select distinct `trdate`,`jenis`,`Remarks`,`produk`,`produk1`,`rp`,`jns_cus`,`dst` from `trhsinefb` where `branch`=@branch and trno=@trno order by `trno`"

        Dim drMySQL As MySqlDataReader
        Dim i As Integer
        Dim y As Integer
        OldStrdst = ""
        vret = False
        Try
            mycn.Open()
            'tampil transaksi detail
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            drMySQL = myCommand.ExecuteReader
            ' The query is DISTINCT, but if several rows still come back, each one overwrites the
            ' controls and baselines, and the last row read wins.
            While drMySQL.Read
                vret = True
                boobaru = False
                ' This "006" is replaced a few lines down by the row's dst value, or by "" when
                ' dst is NULL. So the lock depends on the stored dst.
                OldStrdst = "006"
                OldStrno = strtrno
                OldDttgl = IIf(IsDBNull(drMySQL.GetDateTime("trdate")) = True, Now, drMySQL.GetDateTime("trdate"))
                OldStrTipe = IIf(IsDBNull(drMySQL("jenis")) = True, "", drMySQL("jenis"))
                Oldstrproduk = IIf(IsDBNull(drMySQL("produk")) = True, "", drMySQL("produk"))
                Oldstrproduk1 = IIf(IsDBNull(drMySQL("produk1")) = True, "", drMySQL("produk1"))
                OldStrket = IIf(IsDBNull(drMySQL("remarks")) = True, "", drMySQL("remarks"))
                OldStrCus = IIf(IsDBNull(drMySQL("jns_cus")) = True, "", drMySQL("jns_cus"))
                OldDecJlh = IIf(IsDBNull(drMySQL.GetDecimal("rp")) = True, 0, drMySQL.GetDecimal("rp"))

                TBoxKet.Text = OldStrket
                DTpTgl.Value = OldDttgl
                CEdtJlh.Value = OldDecJlh
                OldStrdst = IIf(IsDBNull(drMySQL("dst")) = True, "", drMySQL("dst"))
                ' Types "1" to "4" map to RBtn1 to RBtn4 and reload the matching list, the same
                ' codes that PSaved writes back. Any other type leaves the buttons and lists as
                ' they were.
                Select Case OldStrTipe
                    Case "1"
                        RBtn1.Checked = True
                        MSISDN_Isi("produk")
                    Case "2"
                        RBtn2.Checked = True
                        MSISDN_Isi("tld")
                    Case "3"
                        RBtn3.Checked = True
                        MSISDN_Isi("sd")
                    Case "4"
                        RBtn4.Checked = True
                        MSISDN_Isi("rs")
                End Select
                ' Customer kind "1" selects RBtnNCab and "2" selects RBtnCab. Other values leave
                ' the current choice.
                If OldStrCus = "1" Then
                    RBtnNCab.Checked = True
                End If
                If OldStrCus = "2" Then
                    RBtnCab.Checked = True
                End If
                ' The display name is found by matching the stored code against column 0 of the
                ' bound table. For example, a stored MSISDN under type "2" is looked up in DtSEV.
                ' If no row matches, TboxNm keeps its previous text.
                If OldStrTipe = "1" Then
                    CBoProduk.DataSource = DtProduk

                    CBoProduk.Text = Oldstrproduk

                    For i = 0 To DtProduk.Rows.Count - 1
                        If DtProduk.Rows(i).Item(0) = Oldstrproduk Then
                            TboxNm.Text = DtProduk.Rows(i).Item(1)
                            Exit For
                        End If
                    Next

                Else
                    CBoProduk.DataSource = DtSEV
                    CBoProduk.Text = Oldstrproduk
                    For y = 0 To DtSEV.Rows.Count - 1
                        If DtSEV.Rows(y).Item(0) = Oldstrproduk Then
                            TboxNm.Text = DtSEV.Rows(y).Item(1)
                            Exit For
                        End If
                    Next
                End If
                ' The second product is set as text only. Its list is bound only for types 2 to 4.
                CBoProduk1.Text = Oldstrproduk1
            End While

            drMySQL.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        ' Delete is offered only for a found entry whose dst is not "006", and only when the
        ' delete right is 1.
        If vret = True Then
            If OldStrdst <> "006" And NorneMexMod.intDelete = 1 Then
                TBarM.Tools.Item(2).SharedProps.Enabled = True
            End If
        End If
        Me.Cursor = Cursors.Default
        Return vret
    End Function

    ''' <summary>
    ''' Saves (strstat "") or deletes (strstat "D") the entry shown. It checks closing, then rights,
    ''' then the fields. A new entry gets a number from F_Generate and is inserted. A loaded entry
    ''' is updated only in the columns that differ from the Old* baseline. A delete removes every
    ''' row with this branch and number. After any run that reaches the end, the result is shown and
    ''' PClear resets the form.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim mycn As MySqlConnection
        Dim Intnewno As Integer
        Dim strjns As String
        Dim Vket As String
        Dim vcus As String
        Dim vprod As String
        Dim vprod1 As String

        Dim boojalan As Boolean
        Dim ObteNiaTra1 As New ObteNiaTra
        Dim vcekyuk As Integer

        ' The closing check runs unless BooPOSEdit is set and intspecial is not 0. A date that
        ' F_edit reports as 1 (closed) is refused while BooPOSEdit is False. Otherwise BooPOSEdit
        ' is reset to False, so it lasts for a single save.
        If Not NorneMexMod.BooPOSEdit Or NorneMexMod.intspecial = 0 Then
            vcekyuk = ObteNiaTra1.F_edit(DTpTgl.Value)
            If NorneMexMod.BooPOSEdit = False And vcekyuk = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTpTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                NorneMexMod.BooPOSEdit = False
            End If
        End If

        ' At least one of the create, edit or delete rights must be 1 to go on.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' Both checks run, so both errors can be shown at once. They only mark boojalan and do not
        ' leave.
        If CBoProduk.Text.Trim = "" Then
            ErrProv.SetError(CBoProduk, "Produk / Electric tidak boleh kosong")
            boojalan = True
        End If

        If CEdtJlh.Value = 0 Then
            ErrProv.SetError(CEdtJlh, "Rp tidak boleh nol(0)")
            boojalan = True
        End If

        ' An existing entry keeps its number. If TBoxNo was edited after loading, the save or
        ' delete is refused.
        If Not boobaru Then
            If Not TBoxNo.Text.Trim = OldStrno.Trim Then
                ErrProv.SetError(DTpTgl, "NO. Mutasi tidak boleh diganti")
                boojalan = True
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        ' Other validation errors stop a save, but a delete ("D") goes on past them.
        If boojalan = True Then
            If Not strstat = "D" Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If

        mycn = New MySqlConnection
        myCommand = New MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = ""

        ' Vket is reused here for the entry date as an eight-digit year-month-day string. This
        ' drops the time of day and is the value bound to @trdate.
        Vket = DTpTgl.Value.ToString("yyyyMMdd")
        strjns = ""
        ' Radio buttons map to type codes "1" to "4". The customer buttons below map to "1"
        ' (RBtnNCab) and "2" (RBtnCab). If none is checked, an empty code is written.
        If RBtn1.Checked = True Then
            strjns = "1"
        End If

        If RBtn2.Checked = True Then
            strjns = "2"
        End If

        If RBtn3.Checked = True Then
            strjns = "3"
        End If

        If RBtn4.Checked = True Then
            strjns = "4"
        End If

        vcus = ""
        If RBtnNCab.Checked = True Then
            vcus = "1"
        End If

        If RBtnCab.Checked = True Then
            vcus = "2"
        End If

        Try
            mycn.Open()
            If boobaru = True Then
                'generate new no 
                Intnewno = ObteNiaTra1.F_Generate(NorneMexMod.strgbra, strformcode)
                If Intnewno = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' A loaded entry reuses its own number. Text that is not numeric throws here, and
                ' the outer Catch reports it.
                Intnewno = Integer.Parse(TBoxNo.Text)
            End If
            vprod = ""
            Try
                vprod = CBoProduk.Text
            Catch ex As Exception

            End Try
            vprod1 = ""
            Try
                vprod1 = CBoProduk1.Text
            Catch ex As Exception

            End Try
            mySQL = ""
            ' The delete is keyed only on branch and number, so every row of that entry is
            ' removed.
            If strstat = "D" Then
                mySQL = "DELETE FROM trhsinefb WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(Intnewno))
                myCommand.ExecuteNonQuery()

            Else
                mySQL = ""

                If boobaru = True Then
                    mySQL = "INSERT INTO trhsinefb(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`jenis`,`Remarks`,`produk`,`produk1`,`rp`,`jns_cus`)"
                    mySQL = mySQL & " VALUES(@user,@grp,@branch,@trno,@trdate,@jenis,@remarks,@produk,@produk1,@rp,@jnscus)"
                Else
                    ' Each changed field adds one assignment. For example, if only the remarks and
                    ' amount changed, the command becomes UPDATE `trhsinefb` SET
                    ' `user_update`=@user,`grpu`=@grp,`remarks`=@remarks,`rp`=@rp WHERE branch and
                    ' trno match. Dates are compared by day only.
                    If Not DTpTgl.Value.ToString("yyyyMMdd") = OldDttgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If

                    If TBoxKet.Text <> OldStrket Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If

                    If strjns <> OldStrTipe Then
                        If mySQL.Trim = "" Then
                            mySQL = "`jenis`=@jenis"
                        Else
                            mySQL = mySQL & ",`jenis`=@jenis"
                        End If
                    End If

                    If vprod <> Oldstrproduk Then
                        If mySQL.Trim = "" Then
                            mySQL = "`produk`=@produk"
                        Else
                            mySQL = mySQL & ",`produk`=@produk"
                        End If
                    End If

                    If vprod1 <> Oldstrproduk1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`produk1`=@produk1"
                        Else
                            mySQL = mySQL & ",`produk1`=@produk1"
                        End If
                    End If

                    If CEdtJlh.Value <> OldDecJlh Then
                        If mySQL.Trim = "" Then
                            mySQL = "`rp`=@rp"
                        Else
                            mySQL = mySQL & ",`rp`=@rp"
                        End If
                    End If
                    If vcus <> OldStrCus Then
                        If mySQL.Trim = "" Then
                            mySQL = "`jns_cus`=@jnscus"
                        Else
                            mySQL = mySQL & ",`jns_cus`=@jnscus"
                        End If
                    End If

                    ' With no differences, mySQL stays empty and no command runs, but the saved
                    ' message is still shown below.
                    If Not mySQL.Trim = "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsinefb` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If

                End If

                ' The same full parameter set is bound for INSERT and UPDATE. The UPDATE text
                ' refers only to the ones for changed columns plus the user, group, branch and
                ' number.
                If Not mySQL = "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(Intnewno))
                    myCommand.Parameters.AddWithValue("@trdate", Vket)
                    myCommand.Parameters.AddWithValue("@jenis", strjns)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.Parameters.AddWithValue("@produk", vprod)
                    myCommand.Parameters.AddWithValue("@produk1", vprod1)
                    myCommand.Parameters.AddWithValue("@rp", CEdtJlh.Value)
                    myCommand.Parameters.AddWithValue("@jnscus", vcus)
                    myCommand.ExecuteNonQuery()
                End If

            End If
            strpes = ""
            ' The message shows the TBoxCons text, a dot and the number. For example, number 15 is
            ' reported as that prefix followed by ".15".
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & Intnewno & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & Intnewno & " telah disimpan ")
            End If

        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        ' Runs after errors too, so a failed save also discards what was typed.
        Call PClear()
    End Sub

    ''' <summary>
    ''' F1 fills the box from the browser. Enter with a number loads that entry, and a miss resets
    ''' the form and keeps focus here. Enter on an empty box keeps new-entry mode and enables Save
    ''' when the create right is 1. Both successful paths move on to the date.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If Not TBoxNo.Text.Trim = "" Then
                Dim itest As Boolean
                itest = FTampil0(TBoxNo.Text)
                If itest = False Then
                    ErrProv.SetError(TBoxNo, "No. Mutasi tidak ketemu")
                    Call PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                If NorneMexMod.intCreate = 1 And boobaru = True Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
            DTpTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        ' Right-click opens the same browser as F1.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTpTgl.KeyUp

        Dim strkey As Keys = e.KeyCode
        Select Case strkey
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                ' Save is enabled only when the day differs from the baseline. And binds tighter
                ' than Or here: either create right on a new entry, or edit right on a loaded
                ' entry whose dst is not "006". The same rule is repeated in every change handler
                ' below.
                If Not DTpTgl.Value.ToString("yyyyMMdd") = OldDttgl.ToString("yyyyMMdd") Then
                    If NorneMexMod.intCreate = 1 And boobaru = True Or NorneMexMod.intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True 'enabled tool bar button save
                    End If
                End If
        End Select
    End Sub
    Private Sub DTpTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTpTgl.ValueChanged
        ' Same check as the date KeyUp handler, so picking a day with the mouse also enables Save.
        If Not DTpTgl.Value.ToString("yyyyMMdd") = OldDttgl.ToString("yyyyMMdd") Then
            If NorneMexMod.intCreate = 1 And boobaru = True Or NorneMexMod.intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                TBarM.Tools.Item(1).SharedProps.Enabled = True 'enabled tool bar button save
            End If
        End If
    End Sub

    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Dim strkey As Keys = e.KeyCode
        Select Case strkey
            Case Keys.Enter
                CBoProduk.Focus()
            Case Else
                ' Remarks are compared as exact text, so adding and then removing a character
                ' still counts as unchanged.
                If Not TBoxKet.Text = OldStrket Then
                    If NorneMexMod.intCreate = 1 And boobaru = True Or NorneMexMod.intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True 'enabled tool bar button save
                    End If
                End If
        End Select
    End Sub

    Private Sub CBoProduk_ValueChanged(sender As System.Object, e As System.EventArgs) Handles CBoProduk.ValueChanged

        ' The name is copied from the second cell of the selected list row. When no row is active,
        ' as for typed text that matches no row, the exception is swallowed and TboxNm keeps its
        ' old text.
        If CBoProduk.Text <> Oldstrproduk Then
            Try
                TboxNm.Text = CBoProduk.ActiveRow.Cells(1).Text
            Catch ex As Exception

            End Try
            If NorneMexMod.intCreate = 1 And boobaru = True Or NorneMexMod.intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                TBarM.Tools.Item(1).SharedProps.Enabled = True 'enabled tool bar button save
            End If
        End If
    End Sub

    Private Sub CBoProduk_KeyUp(sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CBoProduk.KeyUp
        Dim strkey As Keys = e.KeyCode
        Select Case strkey
            Case Keys.Enter
                CEdtJlh.Focus()
            Case Else
                ' Same logic as CBoProduk_ValueChanged, for typing in the combo. Enter moves on to
                ' the amount instead.
                If Not Oldstrproduk = CBoProduk.Text Then
                    Try
                        TboxNm.Text = CBoProduk.ActiveRow.Cells(1).Text
                    Catch ex As Exception

                    End Try
                    If NorneMexMod.intCreate = 1 And boobaru = True Or NorneMexMod.intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True 'enabled tool bar button save
                    End If
                End If
        End Select
    End Sub

    Private Sub CEdtJlh_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CEdtJlh.KeyUp
        Dim strkey As Keys = e.KeyCode
        Select Case strkey
            Case Keys.Enter
            ' Enter does nothing here. Any other key enables Save once the amount differs from the
            ' loaded one.
            Case Else
                If Not CEdtJlh.Value = OldDecJlh Then
                    If NorneMexMod.intCreate = 1 And boobaru = True Or NorneMexMod.intEdit = 1 And boobaru = False And Not OldStrdst = "006" Then
                        TBarM.Tools.Item(1).SharedProps.Enabled = True 'enabled tool bar button save
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Switching type reloads the lists and relabels the field. The text already in CBoProduk is
    ''' kept, so it may no longer match the new list.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        MSISDN_Isi("produk")
        Label3.Text = "Produk"
    End Sub

    Private Sub RBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        ' Types 2 to 4 each load their own MSISDN table into the same list, and all label the
        ' field "MSISDN".
        MSISDN_Isi("tld")
        Label3.Text = "MSISDN"
    End Sub

    Private Sub RBtn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn3.Click
        MSISDN_Isi("sd")
        Label3.Text = "MSISDN"
    End Sub

    Private Sub RBtn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn4.Click
        MSISDN_Isi("rs")
        Label3.Text = "MSISDN"
    End Sub

End Class
