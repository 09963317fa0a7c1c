' Maintains transaction rows in the MySQL table trharsafa for the current branch: it looks a
' number up, creates a new row, updates only the changed columns of an existing row, or deletes
' one. Load fills the salespeople table and resets the snapshot fields. Pressing Enter on a number
' calls FTampil0, which copies the row into the controls and the Old* fields and sets boobaru to
' False. The key and check handlers compare the controls with that snapshot to enable Save. The
' toolbar sends Save and Delete to PSaved, which validates, writes, and then resets the form
' through Pclear. Connection settings, branch, user group and rights flags are read from
' NorneMexMod.
Imports MySql.Data.MySqlClient
Public Class FrmSaAr
    ''' <summary>
    ''' NorneMex1.F_con builds every connection used here. EMCorpuser1.F_frmrights is called with
    ''' the group and "saar" before the toolbar reads the NorneMexMod rights flags.
    ''' </summary>
    Dim NorneMex1 As New NorneMex, EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds a new, unsaved transaction; FTampil0 sets it to False when a
    ''' number is found. It decides between INSERT and UPDATE in PSaved, and whether the create or
    ''' the edit right enables Save.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Field connection shared by FTampil0 and PSaved; Load uses its own local connection instead.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String, strformcode As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' DtSales holds the salesperson name in column 0 and the code in column 1. OldStrdst holds the
    ''' dst value of the loaded row; "006" keeps Delete disabled and stops the edit handlers from
    ''' enabling Save.
    ''' </summary>
    Dim DtSales As New DataTable, OldStrdst As String
    ''' <summary>
    ''' The Old* fields are the snapshot of the last loaded or cleared values. Handlers compare the
    ''' live controls against them to enable Save, and PSaved uses them to put only the changed
    ''' columns into an UPDATE.
    ''' </summary>
    Dim OldStrNo As String, OldstrRem As String, OldStrSales As String, OldStrjenis As String
    Dim OldDTPTgl As Date, OldDTPTgl1 As Date
    Dim OldDecTagihan As Decimal
    ''' <summary>
    ''' Each time the form is activated, the cursor goes back to the number box.
    ''' </summary>
    Private Sub FrmSaAr_Activated(sender As Object, _
                                  e As EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub
    Private Sub FrmSaAr_GotFocus(sender As Object, _
                        e As EventArgs) Handles MyBase.GotFocus
        ' Re-applies rights when focus returns. Delete is always disabled here and Print follows
        ' the preview/print flags, while the Save state is left untouched.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "saar")
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    Private Sub FrmSaAr_Load(sender As Object, _
                                      e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "saar")
        ' Save and Delete start disabled; Save is enabled by Enter on a blank number or by an
        ' edit, and Delete by a successful lookup.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' isi tooltips
        TTips.SetToolTip(TBoxNo, _
                         "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & _
                         "<INPUT NO. Terima> untuk panggil Transaksi Penerimaan Pembayaran yang sudah ada" & vbCrLf & _
                         "<RightMouse> Daftar No. Terima ")
        ' "APA" is the form code passed to F_formcode, to the browse dialog as its transaction
        ' filter, and to F_Generate for new numbers.
        boobaru = True
        strformcode = "APA"
        'Penentuan No. Terima
        Dim emccoptra As ObteNiaTra = New ObteNiaTra()
        ' TBoxCons shows the F_formcode result; PSaved prefixes it to the number in its messages,
        ' and it is passed to the print form.
        TBoxCons.Text = emccoptra.F_formcode(strformcode)
        'Mulai isi Data Sales
        Dim Kolsales As DataColumn = New DataColumn()
        Dim Kolsale As DataColumn = New DataColumn()
        Kolsales.Caption = "Kode"
        Kolsale.Caption = "Nama"
        ' The Nama column is added first, so index 0 is the name and index 1 the code; the grid
        ' widths and the code/name lookups in FTampil0 and PSaved rely on this order.
        DtSales.Columns.Add(Kolsale)
        DtSales.Columns.Add(Kolsales)
        ' This local connection shadows the field of the same name, so the field is not touched by
        ' Load.
        Dim mycn As New MySqlConnection
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            ' Only salespeople with status '1' in the current branch are listed, sorted by name.
            mySQL = "select name, code from master_sales where `status`='1' and branch=@branch order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim Myread As MySqlDataReader
            Myread = myCommand.ExecuteReader
            Dim Strcode As String, StrNama As String, myrowsales As DataRow
            While Myread.Read
                ' Null code or name becomes an empty string before the row is added.
                Strcode = IIf(IsDBNull(Myread("code")), "", Myread("code"))
                StrNama = IIf(IsDBNull(Myread("name")), "", Myread("name"))
                myrowsales = DtSales.NewRow
                myrowsales(0) = StrNama
                myrowsales(1) = Strcode
                DtSales.Rows.Add(myrowsales)
            End While
            Myread.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()

        ' Menyimpan isi variable yang diedit
        ErrProv.Clear()
        OldStrdst = ""
        OldStrNo = ""
        OldstrRem = ""
        ' The dates default to Now and are compared by yyyyMMdd, so leaving today's date unchanged
        ' does not count as an edit.
        OldDTPTgl = Now
        OldDTPTgl1 = Now
        OldDecTagihan = 0
        OldStrSales = ""
        ' "1" matches the default Rbtn1 choice, so an untouched radio button does not enable Save.
        OldStrjenis = "1"
        CboSales.DataSource = DtSales
        ' Column 0 (name) is shown wider than column 1 (code).
        CboSales.DisplayLayout.Bands(0).Columns(0).Width = 210
        CboSales.DisplayLayout.Bands(0).Columns(1).Width = 80
    End Sub
    Private Sub TbarM_ToolClick(ByVal sender As Object, _
                        ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
                        Handles TBarM.ToolClick
        ' Save sends an empty status to PSaved and Delete sends "D"; PSaved branches on that
        ' value.
        Select Case e.Tool.Index
            Case 0 'new
                Pclear()
            Case 1 'Save
                PSaved("")
            Case 2 'Del
                PSaved("D")
            Case 3 'cetak
                ' The print form receives the form-code text and the print flag, and opens as an
                ' MDI child of the same parent.
                Dim f3 As New FrmSaArPrint, Mymain As FrmMain
                Mymain = MdiParent
                f3.strcons = TBoxCons.Text
                f3.intfprint = NorneMexMod.intPrint
                f3.MdiParent = Mymain
                f3.Show()
            Case 4 'exit
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Resets the form to a new transaction. It is called by New, at the end of every PSaved run
    ''' that gets past validation, and when a lookup fails.
    ''' </summary>
    Sub Pclear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        boobaru = True
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        DTPTgl1.Value = Now
        TBoxRem.Text = ""
        CEdtTagih.Value = 0
        CboSales.Text = ""
        ' OldStrjenis is set to "1" before Rbtn1 is checked, so Rbtn1_CheckedChanged sees no
        ' change and does not re-enable Save.
        OldStrjenis = "1"
        Rbtn1.Checked = True
        OldStrdst = ""
        OldStrNo = ""
        OldstrRem = ""
        OldDTPTgl = Now
        OldDTPTgl1 = Now
        OldStrSales = ""
        OldDecTagihan = 0
        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Clears the shared mybrw* values and, for "trno" in any letter case, opens FrmBrowse1 modally
    ''' filtered by strformcode. The picked mybrw1 is returned; if the dialog leaves it empty,
    ''' myvar2 comes back unchanged. For example, FBrw("trno","15") returns "15" when nothing is
    ''' picked. Any other myvar1 simply returns myvar2.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String,
                        ByVal myvar2 As String) As String
        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""
        Dim mycnb As String = "", mydtset As New DataSet, f1 As FrmBrowse1
        Select Case LCase(myvar1)
            Case "trno"
                f1 = New FrmBrowse1
                f1.strtransaksi = strformcode
                f1.ShowDialog()
                If Not NorneMexMod.mybrw1 = "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
        End Select
        Return myvar2
    End Function


    ''' <summary>
    ''' Loads the row for this branch and number into the controls and the snapshot fields. It
    ''' returns True only when at least one row was read, and has no declared return type, so it
    ''' returns an Object.
    ''' </summary>
    Public Function FTampil0(ByVal strtrno As String)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        ' With several distinct rows, each pass of the loop overwrites the controls, so the last
        ' row's values remain.
        mySQL = "select distinct `jenis`,`trdate`,`dt_setoran_bank`,`cd_sales`,`tagihan`,`Remarks`,`dst`" & _
            " from `trharsafa`" & _
        " where `branch`=@branch and trno=@trno order by `trno`"
        ' Cleared first so that a failed lookup leaves no status from an earlier transaction.
        OldStrdst = ""
        Dim bool2 As Boolean = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            Dim myreader As MySqlDataReader
            myreader = myCommand.ExecuteReader
            While myreader.Read = True
                bool2 = True
                boobaru = False
                ' Set to "006" while the row is copied, then overwritten by the row's dst column
                ' at the end of the same pass.
                OldStrdst = "006"
                OldStrNo = strtrno
                ' A null date falls back to Now and a null amount falls back to 0.
                OldDTPTgl = If(IsDBNull(myreader.Item("trdate")), Now, myreader.GetDateTime("trdate"))
                OldDTPTgl1 = If(IsDBNull(myreader.Item("dt_setoran_bank")), Now, myreader.GetDateTime("dt_setoran_bank"))
                OldDecTagihan = If(IsDBNull(myreader.Item("tagihan")), 0D, myreader.GetDecimal("tagihan"))
                OldstrRem = IIf(IsDBNull(myreader.Item("remarks")), "", myreader.Item("remarks"))
                OldStrSales = IIf(IsDBNull(myreader.Item("cd_sales")), "", myreader.Item("cd_sales"))
                OldStrjenis = IIf(IsDBNull(myreader.Item("jenis")), "", myreader.Item("jenis"))

                TBoxNo.Text = strtrno
                DTPTgl.Value = OldDTPTgl
                DTPTgl1.Value = OldDTPTgl1
                CEdtTagih.Value = OldDecTagihan
                TBoxRem.Text = OldstrRem
                Dim IntI As Integer
                ' Maps the stored code to its name through DtSales column 1 to column 0. If no
                ' code matches, CboSales keeps its previous text.
                For IntI = 0 To DtSales.Rows.Count - 1
                    If OldStrSales = DtSales.Rows(IntI).Item(1) Then
                        CboSales.Text = DtSales.Rows(IntI).Item(0)
                        Exit For
                    End If
                Next
                ' Checking a radio button fires its CheckedChanged handler; because OldStrjenis is
                ' already updated, that handler only toggles the date visibility. A jenis other
                ' than "1" or "2" leaves the buttons as they were.
                If OldStrjenis = "1" Then
                    Rbtn1.Checked = True
                End If
                If OldStrjenis = "2" Then
                    RBtn2.Checked = True
                End If
                OldStrdst = IIf(IsDBNull(myreader.Item("dst")), "", myreader.Item("dst"))
            End While
            myreader.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn.Close()
        ' Delete is enabled only for a found row whose dst is not "006" and when the user has the
        ' delete right; Save stays off until a field changes.
        If bool2 = True Then
            If Not OldStrdst = "006" And NorneMexMod.intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
            End If
        End If
        Cursor = Cursors.Default
        Return bool2
    End Function

    ''' <summary>
    ''' Validates the form, then inserts, updates or deletes (strstat "D") one trharsafa row. It
    ''' shows the result and always ends by clearing the form once validation has passed.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Cursor = Cursors.WaitCursor
        Dim Int_1 As Integer, Bool1 As Boolean = False
        Dim myemcctra As New ObteNiaTra()
        ' F_Period must return "O" for the transaction date; any other result stops the save
        ' before anything is written.
        If Not myemcctra.F_Period(DTPTgl.Value) = "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' Only when intspecial is 0: an F_edit result of 1 blocks the save unless BooPOSEdit is
        ' set. Otherwise BooPOSEdit is reset to False, so it allows only one pass.
        If NorneMexMod.intspecial = 0 Then
            Dim edit As Integer = myemcctra.F_edit(DTPTgl.Value)
            If Not NorneMexMod.BooPOSEdit And edit = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Cursor = Cursors.Default
                Exit Sub
            Else
                NorneMexMod.BooPOSEdit = False
            End If
        End If
        ' Rejects the user only when the create, edit and delete rights are all zero.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The checks collect all their errors into Bool1, so every failing field is marked before
        ' the method returns.
        If CEdtTagih.Value = 0 Then
            ErrProv.SetError(CEdtTagih, "Total Tagihan tidak boleh nol(0)")
            Bool1 = True
        End If


        If CboSales.Text = "" Then
            ErrProv.SetError(CboSales, "Salesmen tidak boleh kosong")
            Bool1 = True
        End If

        ' For an existing transaction, the number in the box must still equal the loaded number
        ' after trimming.
        If Not boobaru And Not TBoxNo.Text.Trim = OldStrNo.Trim Then
            ErrProv.SetError(TBoxNo, "NO. AR tidak boleh diganti")
            Bool1 = True
        End If

        If Bool1 = True Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        myCommand = New MySqlCommand(mySQL, mycn)
        ' Creates a fresh connection for the write; every command below is rebuilt on it.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = ""
        Dim StrTgl As String, StrTgl1 As String, StrStats1 As String, strNocus As String = ""
        ' Both dates are sent as yyyyMMdd strings.
        StrTgl = DTPTgl.Value.ToString("yyyyMMdd")
        StrTgl1 = DTPTgl1.Value.ToString("yyyyMMdd")
        Dim IntI As Integer
        ' Finds the code for the typed name through the grid rows; if no name matches, strNocus
        ' stays empty.
        For IntI = 0 To CboSales.Rows.Count - 1
            If CboSales.Text.Trim = CboSales.Rows(IntI).Cells(0).Text.Trim Then
                strNocus = CboSales.Rows(IntI).Cells(1).Text.Trim
                Exit For
            End If
        Next

        StrStats1 = ""
        If Rbtn1.Checked = True Then StrStats1 = "1"
        If RBtn2.Checked Then StrStats1 = "2"

        Try
            mycn.Open()
            If boobaru = True Then
                ' New numbers come from F_Generate for this branch and form code; 0 means the
                ' running number is not configured and the save stops. An existing number is
                ' parsed from the box, and CStr turns it back into the trno text, e.g. "15" → 15 →
                ' "15".
                Int_1 = myemcctra.F_Generate(NorneMexMod.strgbra, strformcode)
                If Int_1 = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                Int_1 = Integer.Parse(TBoxNo.Text)
            End If

            mySQL = ""
            If strstat = "D" Then
                mySQL = "DELETE FROM trharsafa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(Int_1))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    mySQL = "INSERT INTO trharsafa(`user_edit`,`grpe`, `branch`,`trno`,`trdate`,`jenis`,`tagihan`,`Remarks`,`cd_sales`,`dt_setoran_bank`)"
                    mySQL = mySQL & " VALUES(@usr,@grp,@branch,@trno,@trdate,@jenis,@tagihan,@remarks,@sales,@setoran)"
                Else
                    ' Builds the SET list only from fields that differ from the snapshot, with
                    ' dates compared by day. For example, changing only the remarks and the amount
                    ' gives "UPDATE `trharsafa` SET
                    ' `user_update`=@usr,`grpu`=@grp,`remarks`=@remarks,`tagihan`=@tagihan WHERE
                    ' `branch`=@branch AND `trno`=@trno".
                    If Not DTPTgl.Value.ToString("yyyyMMdd") = OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If
                    If Not DTPTgl1.Value.ToString("yyyyMMdd") = OldDTPTgl1.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_setoran_bank`=@setoran"
                        Else
                            mySQL = mySQL & ",`dt_setoran_bank`=@setoran"
                        End If
                    End If
                    If Not TBoxRem.Text = OldstrRem Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If
                    If Not CEdtTagih.Value = OldDecTagihan Then
                        If mySQL.Trim = "" Then
                            mySQL = "`tagihan`=@tagihan"
                        Else
                            mySQL = mySQL & ",`tagihan`=@tagihan"
                        End If
                    End If
                    ' Compares salesperson codes rather than names.
                    If Not OldStrSales = strNocus Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_sales`=@sales"
                        Else
                            mySQL = mySQL & ",`cd_sales`=@sales"
                        End If
                    End If
                    If Not OldStrjenis = StrStats1 Then
                        If mySQL.Trim = "" Then
                            mySQL = "`jenis`=@jenis"
                        Else
                            mySQL = mySQL & ",`jenis`=@jenis"
                        End If
                    End If
                    ' If nothing changed, mySQL stays empty and no statement runs, yet the saved
                    ' message is still shown.
                    If Not mySQL.Trim = "" Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trharsafa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                If Not mySQL = "" Then
                    ' The same full parameter set is added for both INSERT and UPDATE; the UPDATE
                    ' only uses the ones named in its SET list.
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(Int_1))
                    myCommand.Parameters.AddWithValue("@trdate", StrTgl)
                    myCommand.Parameters.AddWithValue("@jenis", StrStats1)
                    myCommand.Parameters.AddWithValue("@tagihan", CDec(CEdtTagih.Value))
                    myCommand.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    myCommand.Parameters.AddWithValue("@sales", strNocus)
                    myCommand.Parameters.AddWithValue("@setoran", StrTgl1)
                    myCommand.ExecuteNonQuery()
                End If
            End If
            Dim pesan As String = ""
            If strstat = "D" Then
                ' The message joins the form-code text, a dot and the number.
                MessageBox.Show(TBoxCons.Text.Trim & "." & Int_1 & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & Int_1 & " telah disimpan ")
            End If
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
        Pclear()
    End Sub

    Private Sub TBoxNo_Keyup(sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) _
                                Handles TBoxNo.KeyUp
        ' F1 fills the number from the browse dialog without loading the row; pressing Enter then
        ' loads it.
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        ' On a non-blank number, Enter loads the row, and a failed lookup resets the form. On a
        ' blank number, Enter enables Save for a new transaction if the user has the create right.
        ' Otherwise focus moves to the date.
        If e.KeyCode = Keys.Enter Then
            If Not TBoxNo.Text.Trim = "" Then
                If FTampil0(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. AR tidak ketemu")
                    Pclear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                If NorneMexMod.intCreate = 1 And boobaru = True Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            DTPTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(sender As Object, _
                            ByVal e As System.Windows.Forms.MouseEventArgs) _
                            Handles TBoxNo.MouseDown
        ' A right click opens the same browse dialog as F1.
        If e.Button = MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub
    Private Sub DTPTgl_KeyUp(sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) _
                                Handles DTPTgl.KeyUp
        ' Enter moves focus to the salesperson. Any other key enables Save if the date differs by
        ' day from the snapshot: a new transaction needs the create right, and an existing one
        ' needs the edit right and a dst other than "006". Save is never disabled here.
        Select Case e.KeyCode
            Case Keys.Enter
                CboSales.Focus()
            Case Else
                If Not DTPTgl.Value.ToString("yyyyMMdd") = OldDTPTgl.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub CboSales_KeyUp(sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) _
                                Handles CboSales.KeyUp
        ' Enter moves focus to the amount. Other keys find the grid row whose name equals the text
        ' and enable Save only if its code differs from OldStrSales.
        Select Case e.KeyCode
            Case Keys.Enter
                CEdtTagih.Focus()
            Case Else
                If CboSales.Rows.Count > 0 Then
                    Dim intI As Integer
                    For intI = 0 To CboSales.Rows.Count - 1
                        If CboSales.Text = CboSales.Rows(intI).Cells(0).Value Then
                            If OldStrSales = CboSales.Rows(intI).Cells(1).Value Then
                                Exit For
                            End If
                            ' And binds tighter than Or, so this evaluates as create-and-new Or
                            ' (edit-and-existing And dst not "006").
                            If (NorneMexMod.intCreate = 1 And boobaru) _
                                Or (NorneMexMod.intEdit = 1 And Not boobaru) _
                                And Not OldStrdst = "006" Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                            Exit For
                        End If
                    Next
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs the same code-change check as the key handler when a row is picked, then moves focus to
    ''' the amount.
    ''' </summary>
    Private Sub CboSales_RowSelected(sender As Object, _
                                e As Infragistics.Win.UltraWinGrid.RowSelectedEventArgs) _
                                Handles CboSales.RowSelected
        If CboSales.Rows.Count > 0 Then
            Dim intI As Integer
            For intI = 0 To CboSales.Rows.Count - 1
                If CboSales.Text = CboSales.Rows(intI).Cells(0).Value Then
                    If OldStrSales = CboSales.Rows(intI).Cells(1).Value Then
                        Exit For
                    End If
                    If (NorneMexMod.intCreate = 1 And boobaru) _
                        Or (NorneMexMod.intEdit = 1 And Not boobaru) _
                        And Not OldStrdst = "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                    Exit For
                End If
            Next
        End If
        CEdtTagih.Focus()
    End Sub
    Private Sub CEdtTagih_KeyUp(sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) _
                                 Handles CEdtTagih.KeyUp
        ' Enter moves focus to the remarks; other keys enable Save when the amount differs from
        ' the snapshot, with the same rights rules as the date handler.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                If Not CEdtTagih.Value = OldDecTagihan Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And Not OldStrdst = "006" Then
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    Private Sub TBoxRem_KeyUp(sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) _
                                Handles TBoxRem.KeyUp
        ' Any key except Enter enables Save when the remarks differ from the snapshot; Enter does
        ' not move focus.
        If Not e.KeyCode = Keys.Enter Then
            If Not TBoxRem.Text = OldstrRem Then
                If boobaru Then
                    If NorneMexMod.intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If NorneMexMod.intEdit = 1 And Not OldStrdst = "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Rbtn1_CheckedChanged(sender As Object, e As EventArgs) Handles Rbtn1.CheckedChanged
        If Rbtn1.Checked = True Then
            ' Enables Save only when the stored jenis was not "1", following the same create/edit
            ' rules.
            If OldStrjenis <> "1" Then
                If boobaru Then
                    If NorneMexMod.intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If NorneMexMod.intEdit = 1 And Not OldStrdst = "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
            ' Jenis "1" hides the second date and its label; jenis "2" shows them.
            If Rbtn1.Checked = True Then
                Label4.Visible = False
                DTPTgl1.Visible = False
            End If
            If RBtn2.Checked = True Then
                Label4.Visible = True
                DTPTgl1.Visible = True
            End If
        End If
    End Sub
    Private Sub Rbtn1_Click(sender As Object, e As EventArgs) Handles Rbtn1.Click
        ' Clicking either radio button sends focus back to the number box.
        TBoxNo.Focus()
    End Sub

    Private Sub Rbtn2_CheckedChanged(sender As Object, e As EventArgs) Handles RBtn2.CheckedChanged
        If RBtn2.Checked = True Then
            ' Mirror of Rbtn1: it compares against "2" and shows the second date when RBtn2 ends
            ' up checked.
            If OldStrjenis <> "2" Then
                If boobaru Then
                    If NorneMexMod.intCreate = 1 Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                Else
                    If NorneMexMod.intEdit = 1 And Not OldStrdst = "006" Then
                        TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
            End If
            If Rbtn1.Checked = True Then
                Label4.Visible = False
                DTPTgl1.Visible = False
            End If
            If RBtn2.Checked = True Then
                Label4.Visible = True
                DTPTgl1.Visible = True
            End If
        End If
    End Sub
    Private Sub Rbtn2_Click(sender As Object, e As EventArgs) Handles RBtn2.Click
        ' Same focus return as Rbtn1_Click.
        TBoxNo.Focus()
    End Sub
End Class
