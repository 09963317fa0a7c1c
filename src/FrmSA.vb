' Maintains one entry stored as a header row in trhsafa, detail lines in trdsafa and serial rows
' in trdserfa, all keyed by the session branch and an entry number. The user types a number and
' presses Enter to load an entry into the DTsa table behind GrdSA, or leaves the box blank to
' start a new one. PSaved then inserts, updates or deletes through the MySQL connector. The
' boobaru flag and the Old* fields carry state between the handlers: they decide insert versus
' update, which header columns change, and when the save and delete tools are enabled. Grid rows
' carry flags in cells 9 and 10, so only lines added or edited here are written back.
Imports Infragistics.Win

Public Class FrmSA
    ''' <summary>
    ''' Every connection in this form is created through F_con on this object, using the module's
    ''' server, user, password and database settings.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    ''' <summary>
    ''' Only F_frmrights is called on it, from Load and GotFocus, before the module permission flags
    ''' are read.
    ''' </summary>
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds an entry that was not loaded from the database. Load and PClear
    ''' set it; FTampil1 clears it when a header row is found, and PSaved clears it just before its
    ''' closing PClear. It picks INSERT or UPDATE for the header and gates PHapusSeri.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Shared by Load, FTampil1, FTampilProduk and PSaved, each of which reassigns it from F_con,
    ''' opens it and closes it itself; FBrw and the delete paths use their own local connections.
    ''' </summary>
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Shared SQL text buffer. PSaved also builds its UPDATE SET list in it piece by piece, so it
    ''' is reset to empty before each build.
    ''' </summary>
    Dim mySQL As String
    ''' <summary>
    ''' strformcode is set to WSA in Load, keys this form's serial rows in trdserfa and is handed to
    ''' FrmNoSeri.
    ''' </summary>
    Dim strpes, strformcode As String
    Dim myCommand As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Location list (code, name) for the current branch, filled once in Load and bound through
    ''' DDownLoc as the value list of grid column 4.
    ''' </summary>
    Dim DtLoc As New DataTable
    ''' <summary>
    ''' Holds DtLoc once Load adds it.
    ''' </summary>
    Dim DsLoc As New DataSet
    ''' <summary>
    ''' The first row's code in this dropdown becomes the default location of every row seeded in
    ''' the grid.
    ''' </summary>
    Dim DDownLoc As New UltraWinGrid.UltraDropDown
    ''' <summary>
    ''' The Old* fields hold the header values as last loaded or cleared. The key-up handlers
    ''' compare against them to enable saving, and PSaved compares against them to put only changed
    ''' columns into the UPDATE.
    ''' </summary>
    Dim OldDTPTgl As DateTime
    ''' <summary>
    ''' dst value of the loaded header, empty for new entries. While it equals 006 the delete tool
    ''' stays off, row deletion is cancelled and edits to the loaded entry do not enable saving.
    ''' </summary>
    Dim OldStrdst As String
    ''' <summary>
    ''' Number of the loaded entry; PSaved refuses to save a loaded entry whose number box no longer
    ''' matches it.
    ''' </summary>
    Dim OldStrNo As String
    Dim OldStrRem As String
    Dim OldStrPO As String

    Private Sub FrmSA_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each activation puts focus back on the number box, where Enter loads an entry or starts
        ' a new one.
        TBoxNo.Select()
    End Sub

    Private Sub FrmSA_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        ' Runs the rights lookup for this form's code before the module flags intPreview and
        ' intPrint are read below. Load repeats the same steps.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "srnsa")
        ' Tool 2 (delete) stays off until FTampil1 loads an entry the user may delete.
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Print is enabled when either the preview right or the print right is 1.
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub

    Private Sub FrmSA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim MenUtma As FrmMain
        MenUtma = Me.MdiParent
        ' Clears the status bar hint that GrdSA_KeyUp sets while the product column is active.
        MenUtma.StBar.Panels(0).Text = ""
        ' Discards serial rows left under a number that was generated but never saved.
        PHapusSeri()
    End Sub

    ''' <summary>
    ''' An entry that was never saved can still own serial rows, because the serial dialog
    ''' generates a number before the first save. While the flag is set this discards those rows
    ''' for this branch, form code and number, unless a header is saved under that number.
    ''' </summary>
    Private Sub PHapusSeri()
        ' TryParse with a throwaway target only tests the text. An empty or non-numeric box, or a
        ' loaded entry (boobaru False), skips the delete entirely.
        If boobaru = True And TBoxNo.Text.Trim <> "" And Integer.TryParse(TBoxNo.Text, New Integer) Then
            Dim objTra As New ObteNiaTra
            Dim CnHps As New MySql.Data.MySqlClient.MySqlConnection
            Dim trno As Integer
            trno = Integer.Parse(TBoxNo.Text)
            ' Uses its own connection, so it does not depend on the state of the shared mycn.
            CnHps = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
            Try
                CnHps.Open()
                ' The NOT EXISTS clause keeps the serial rows of any number that already has a
                ' header, so a saved entry's serials survive even while boobaru is still True.
                mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno AND NOT EXISTS (SELECT 1 FROM `trhsafa` WHERE `branch`=@branch AND `trno`=@trno)"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, CnHps)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@formcode", strformcode)
                ' The number is bound as text, the same way every query in this form binds trno.
                myCommand.Parameters.AddWithValue("@trno", CStr(trno))
                myCommand.ExecuteNonQuery()

            Catch ex As Exception
                ' Errors are shown but not rethrown, so closing or clearing carries on afterwards.
                MessageBox.Show("Error Code " & ex.Message)
            End Try
            CnHps.Close()
        End If
    End Sub

    Private Sub FrmSA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Same rights and toolbar setup as the GotFocus handler, so the toolbar is right before
        ' the form first gains focus.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "srnsa")
        TBarM.Tools(2).SharedProps.Enabled = False
        If NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        ' The tooltip describes the number box actions handled in TBoxNo_Keyup and
        ' TBoxNo_MouseDown: Enter on a blank box, typing a number, right mouse and F1.
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & "<INPUT NO. Saldo Awal> untuk panggil No. Saldo Awal yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. Saldo Awal ")
        ' A freshly opened form starts as a new entry.
        boobaru = True
        ' This form code has to match the WSA literal used by PSaved's serial delete.
        strformcode = "WSA"
        Dim objTra As New ObteNiaTra
        ' TBoxCons shows what F_formcode returns for this code. PSaved puts it at the front of its
        ' result messages and the print form receives it.
        TBoxCons.Text = objTra.F_formcode(strformcode)

        Dim DtLocKode As New DataColumn
        Dim DtLocNama As New DataColumn
        Dim DtLocCab As New DataColumn
        Dim DtLocBCA As New DataColumn

        DtLocKode.Caption = "Kode"
        DtLocNama.Caption = "Nama"
        ' Column 0 holds the code and column 1 the name; row seeding reads the code from cell 0 of
        ' the dropdown.
        DtLoc.Columns.Add(DtLocKode)
        DtLoc.Columns.Add(DtLocNama)
        DsLoc.Tables.Add(DtLoc)
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        Try
            mycn.Open()
            ' Reader fields are read by name, so the select's column order does not matter. Rows
            ' come sorted by code, which decides which code becomes the default location.
            mySQL = "select name, code from master_location where `branch`=@branch order by code"
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            ' The reader runs on the shared mycn and is closed before the connection.
            Dim DaLoc As MySql.Data.MySqlClient.MySqlDataReader = myCommand.ExecuteReader()
            Dim strnmloc As String
            Dim strkdloc As String
            While DaLoc.Read
                ' A NULL code or name becomes an empty string.
                strkdloc = IIf(IsDBNull(DaLoc.Item("code")) = True, "", DaLoc.Item("code"))
                strnmloc = IIf(IsDBNull(DaLoc.Item("name")) = True, "", DaLoc.Item("name"))

                Dim DtLocRow As DataRow
                DtLocRow = DtLoc.NewRow()
                DtLocRow(0) = strkdloc
                DtLocRow(1) = strnmloc
                DtLoc.Rows.Add(DtLocRow)
            End While
            DaLoc.Close()


        Catch ex As Exception
            ' A failed load leaves the dropdown empty; row seeding then leaves the location cell
            ' unset.
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Closed after the Try so the connection is released whether or not the read failed.
        mycn.Close()
        DDownLoc.DataSource = DtLoc
        ' These widths address the two columns added above by position.
        DDownLoc.DisplayLayout.Bands(0).Columns(0).Width = 40
        DDownLoc.DisplayLayout.Bands(0).Columns(1).Width = 250
        GrdSA.DisplayLayout.Bands(0).Columns(4).Style = UltraWinGrid.ColumnStyle.DropDownList
        ' DropDownList style makes the location cell a pick from DDownLoc.
        GrdSA.DisplayLayout.Bands(0).Columns(4).ValueList = DDownLoc
        ' Starting baselines: any non-empty PO or remarks, or a date on a different day, counts as
        ' a change.
        OldDTPTgl = Now()
        OldStrRem = ""
        OldStrNo = ""
        OldStrPO = ""

    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool indexes are 0 new, 1 save, 2 delete, 3 print and 4 close. The enabled state of
        ' tools 1 to 3 is managed by the other handlers in this form.
        Select Case e.Tool.Index
            Case 0
                'bBaru
                PClear()
            Case 1
                'bsimpan
                PSaved("")
            Case 2
                'bhapus
                PSaved("D")
            Case 3
                'bcetak
                Dim LapSA As New FrmSAPrint
                Dim MenUtma1 As FrmMain
                MenUtma1 = Me.MdiParent
                LapSA.strcons = TBoxCons.Text
                LapSA.intfprint = NorneMexMod.intPrint
                LapSA.MdiParent = MenUtma1
                LapSA.Show()
            Case 4
                'bkeluar
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Resets the form to a blank new entry. Order matters: PHapusSeri runs before boobaru is
    ''' forced to True and before TBoxNo is emptied, because it needs the old flag and the old
    ''' number to decide what to delete.
    ''' </summary>
    Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        ' Emptying DTsa also empties GrdSA, which shows its rows.
        DTsa.Rows.Clear()
        PHapusSeri()
        boobaru = True
        TBoxNo.Text = ""
        DTPTgl.Value = Now()
        TBoxRem.Text = ""
        TBoxPO.Text = ""
        CEdtBayar.Value = 0
        ' Baselines go back to the same values Load sets.
        OldDTPTgl = Now()
        OldStrRem = ""
        OldStrNo = ""
        OldStrPO = ""
        ' FTampil1 hides row selectors for entries the user may not delete; a new entry shows them
        ' again.
        GrdSA.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True

        ' Focus returns to the number box so the next entry starts there.
        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Loads the entry with the given number for the session branch into the header fields and
    ''' DTsa. Returns True when a header row was found and False otherwise, and the grid is emptied
    ''' in both cases before reading. Declared without a return type, so the Boolean comes back as
    ''' Object; TBoxNo_Keyup compares it with False.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String)
        ' Save and delete start disabled. The end of this function may re-enable delete; edits
        ' re-enable save.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = "select distinct `trdate`,`Remarks`,`dst`,`po_no` from `trhsafa` where `trno`=@trno and `branch`=@branch"
        ' Stays empty when no header row is found.
        OldStrdst = ""
        ' Set on the first header row read; everything after the header query depends on it.
        Dim lvAng As Boolean = False
        DTsa.Rows.Clear()
        Try
            mycn.Open()
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            Dim DaReadr1 As MySql.Data.MySqlClient.MySqlDataReader = myCommand.ExecuteReader()
            ' If several distinct header rows match, the last one read wins.
            While DaReadr1.Read
                lvAng = True
                boobaru = False
                ' This 006 is overwritten from the dst column later in the same iteration, so the
                ' final value always comes from the row, and a NULL dst gives an empty string.
                OldStrdst = "006"
                OldStrNo = strtrno
                ' A NULL date falls back to now so the picker always receives a value.
                OldDTPTgl = IIf(IsDBNull(DaReadr1.Item("trdate")) = True, Now(), DaReadr1.Item("trdate"))
                OldStrRem = IIf(IsDBNull(DaReadr1.Item("remarks")) = True, "", DaReadr1.Item("remarks"))
                OldStrPO = IIf(IsDBNull(DaReadr1.Item("po_no")) = True, "", DaReadr1.Item("po_no"))
                TBoxPO.Text = OldStrPO
                DTPTgl.Value = OldDTPTgl
                TBoxRem.Text = OldStrRem
                OldStrdst = IIf(IsDBNull(DaReadr1.Item("dst")) = True, "", DaReadr1.Item("dst"))
            End While
            DaReadr1.Close()
            ' Detail lines are read only when a header exists.
            If lvAng = True Then
                'pindah data
                mySQL = "select distinct a.`product`,b.`desc`,a.`qty`,a.`price`,a.`colli`,a.`location`,a.`line`,b.`seri`,a.`dt_born`,a.`dt_berlaku`,a.`dt_aktif`  from `trdsafa` a, `master_product` b where a.`product`=b.`product` and a.`trno`=@trno and a.`branch`=@branch"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@trno", strtrno)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                DaReadr1 = myCommand.ExecuteReader()
                Dim decTot, decpr, decqt As Decimal
                Dim intlc, inthit As Integer
                Dim strcd, strnm, strclo, strloc, strdtb As String
                Dim myrowFP As DataRow
                ' Running total of qty times price over all lines, shown in CEdtBayar.
                decTot = 0
                While DaReadr1.Read
                    strcd = ""
                    strnm = ""
                    strcd = IIf(IsDBNull(DaReadr1.Item("product")) = True, "", DaReadr1.Item("product"))
                    strnm = IIf(IsDBNull(DaReadr1.Item("desc")) = True, "", DaReadr1.Item("desc"))
                    strclo = IIf(IsDBNull(DaReadr1.Item("colli")) = True, "", DaReadr1.Item("colli"))
                    strloc = IIf(IsDBNull(DaReadr1.Item("location")) = True, "", DaReadr1.Item("location"))
                    decqt = IIf(IsDBNull(DaReadr1.Item("qty")) = True, 0, DaReadr1.Item("qty"))
                    decpr = IIf(IsDBNull(DaReadr1.Item("price")) = True, 0, DaReadr1.Item("price"))
                    intlc = IIf(IsDBNull(DaReadr1.GetInt16("line")) = True, 0, DaReadr1.GetInt16("line"))
                    strdtb = IIf(IsDBNull(DaReadr1.Item("seri")) = True, "", DaReadr1.Item("seri"))
                    ' Row numbers run 1..n in read order; the duplicate checks in GrdSA_KeyUp
                    ' compare these numbers with row positions.
                    inthit = inthit + 1
                    ' Cell layout: 0 number, 1 description, 2 colli, 3 price, 4 location, 5 qty, 6
                    ' total, 7 product code, 8 seri flag, 11 stored line number and 12 to 14 the
                    ' three dates. Cells 9 and 10 are not set here.
                    myrowFP = DTsa.NewRow()
                    myrowFP(0) = inthit
                    myrowFP(1) = strnm
                    myrowFP(2) = strclo
                    myrowFP(3) = decpr
                    myrowFP(4) = strloc
                    myrowFP(5) = decqt
                    ' Example: qty 3 and price 2500 give a line total of 7500, which is also added
                    ' to decTot.
                    myrowFP(6) = decqt * decpr
                    myrowFP(7) = strcd
                    myrowFP(8) = strdtb
                    ' The stored line number lets PSaved updates and row deletion address this
                    ' exact detail row.
                    myrowFP(11) = intlc
                    ' The three dates are copied as read, NULLs included.
                    myrowFP(12) = DaReadr1.Item("dt_born")
                    myrowFP(13) = DaReadr1.Item("dt_berlaku")
                    myrowFP(14) = DaReadr1.Item("dt_aktif")
                    DTsa.Rows.Add(myrowFP)
                    decTot = decTot + (decqt * decpr)
                End While
                ' The header total shown is the sum of all line totals read.
                CEdtBayar.Value = decTot
            End If
        Catch ex As Exception
            ' An error still returns whatever lvAng reached, so a header found before a failing
            ' detail query still counts as found.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        ' Delete is enabled only for a found entry whose dst is not 006, and only with the delete
        ' right. Otherwise row selectors are hidden.
        If lvAng = True Then
            If OldStrdst <> "006" And NorneMexMod.intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
                GrdSA.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            Else
                GrdSA.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            End If
        End If

        Dim myGridRow As UltraWinGrid.UltraGridRow
        Dim inthitg As Integer
        ' Odd rows (1st, 3rd and so on) get the khaki stripe; the same parity rule is used
        ' wherever rows are listed or appended.
        For Each myGridRow In GrdSA.Rows
            inthitg = inthitg + 1
            If inthitg Mod 2 = 1 Then
                myGridRow.CellAppearance.BackColor = Color.Khaki
                myGridRow.CellAppearance.BackColor2 = Color.White
                myGridRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If

        Next
        Me.Cursor = Cursors.Default
        ' Also false when the number has no header for this branch.
        Return lvAng

    End Function

    ''' <summary>
    ''' Looks up a product by its exact description and returns its code, or an empty string when
    ''' none matches. It needs an active grid row: for each match it writes the seri flag into cell
    ''' 8 and colours cell 15 yellow when the flag is 1, white otherwise. When several products
    ''' share a description, the last one read decides both the code and the flag.
    ''' </summary>
    Public Function FTampilProduk(ByVal strdesc As String) As String
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = "select distinct `product`,`desc`,`seri` from `master_product` where `desc`=@desc"
        Dim strcd, strseri As String
        strcd = ""
        strseri = ""
        Try
            mycn.Open()
            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
            ' The match is on the full description text, not a prefix.
            myCommand.Parameters.AddWithValue("@desc", strdesc)
            Dim DaReadr1 As MySql.Data.MySqlClient.MySqlDataReader = myCommand.ExecuteReader()
            While DaReadr1.Read
                strcd = IIf(IsDBNull(DaReadr1.Item("product")) = True, "", DaReadr1.Item("product"))
                strseri = IIf(IsDBNull(DaReadr1.Item("seri")) = True, "", DaReadr1.Item("seri"))
                GrdSA.ActiveRow.Cells(8).Value = strseri
                If strseri = "1" Then
                    GrdSA.ActiveRow.Cells(15).Appearance.BackColor = Color.Yellow
                Else
                    GrdSA.ActiveRow.Cells(15).Appearance.BackColor = Color.White
                End If
            End While
            DaReadr1.Close()

        Catch ex As Exception
            ' On error the code found so far, possibly empty, is returned; an empty code makes the
            ' caller reject the product.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Return strcd

    End Function

    ''' <summary>
    ''' Opens a modal FrmBrowse list and returns the chosen value, or myvar2 unchanged when nothing
    ''' was chosen. myvar1 picks the list, case ignored: trno lists this branch's entries and produk
    ''' lists all products. Any other value only clears the shared globals. The choice travels back
    ''' through NorneMexMod.mybrw1; for products, callers read the code from mybrw2.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' Cleared first so a value left by an earlier browse cannot be mistaken for a new choice.
        NorneMexMod.mybrw1 = ""
        NorneMexMod.mybrw2 = ""
        NorneMexMod.mybrw3 = ""
        NorneMexMod.mybrw4 = ""
        NorneMexMod.mybrwcol1 = ""
        NorneMexMod.mybrwcol2 = ""
        NorneMexMod.mybrwcol3 = ""
        ' The local mySQL and mycn shadow the form fields, so browsing leaves the shared command
        ' state alone.
        Dim mySQL As String = ""
        Dim DsMy As New DataSet()
        Select Case LCase(myvar1)
            Case "trno"
                Dim myForm As New FrmBrowse
                Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
                mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                mySQL = "select distinct `trno`,`trdate`,`remarks` from `trhsafa` where `branch`=@branch order by `trno`"
                Dim DaBrw = New MySql.Data.MySqlClient.MySqlDataAdapter(mySQL, mycn)
                DaBrw.SelectCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                Dim mycolumn As New DataColumn
                Dim myi As Integer = 0
                Dim myrowsky As Short
                Dim ColCa As String
                ' Fill opens and closes the adapter's connection by itself.
                DaBrw.Fill(DsMy, "MyTable")
                ' Renames columns by position to the captions shown. myrowsky tracks the position
                ' because the rename goes through the column index.
                For Each mycolumn In DsMy.Tables("MyTable").Columns
                    ColCa = mycolumn.ColumnName
                    Select Case mycolumn.ColumnName
                        Case "trno"
                            ColCa = "No. Saldo Awal"
                        Case "trdate"
                            ColCa = "Tgl Saldo Awal"
                        Case "remarks"
                            ColCa = "Keterangan"
                    End Select
                    DsMy.Tables("MyTable").Columns(myrowsky).ColumnName = ColCa
                    myrowsky = myrowsky + 1
                Next


                myForm.DtGrid.Text = "Daftar No. Saldo Awal"
                myForm.DtGrid.DataSource = DsMy
                myForm.DtGrid.DataMember = "MyTable"
                myForm.Name = "frmBrowse"
                'Check Row Color
                Dim Urow As UltraWinGrid.UltraGridRow
                For Each Urow In myForm.DtGrid.Rows
                    myi = myi + 1
                    If myi Mod 2 = 1 Then
                        Urow.CellAppearance.BackColor = Color.Khaki
                        Urow.CellAppearance.BackColor2 = Color.White
                        Urow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If

                Next
                ' Column 0 is the entry number after renaming, so the number column is the one set
                ' in bold.
                myForm.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                myForm.DtGrid.DisplayLayout.Bands(0).Columns(0).CellAppearance.ForeColor = Color.DarkGreen
                myForm.DtGrid.DisplayLayout.Bands(0).Columns(2).Width = 300
                ' Pre-selects the first row whose first column starts with the typed text,
                ' ignoring case. Example: typing 12 activates the first of 12, 120 or 125 in list
                ' order.
                If myvar2.Trim <> "" Then
                    Dim urow4 As UltraWinGrid.UltraGridRow
                    Dim strfind As String = myvar2.Trim.ToLower
                    For Each urow4 In myForm.DtGrid.Rows
                        If strfind = Microsoft.VisualBasic.Left(urow4.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            urow4.Activated = True
                            Exit For
                        End If
                    Next
                End If
                ' Modal, so the code below runs only after the user closes the list.
                myForm.ShowDialog()
                ' Only a non-empty mybrw1 replaces the caller's value.
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
            Case "produk"
                ' mybrwcol1 is set to 1 only for the product list, before the dialog is shown.
                NorneMexMod.mybrwcol1 = "1"
                Dim myForm As New FrmBrowse
                Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
                mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                ' Description comes first, so the prefix search below matches on description and
                ' the returned value is what the grid's product cell shows.
                mySQL = "select distinct `desc`,`product` from `master_product` order by `desc`"
                Dim DaBrw = New MySql.Data.MySqlClient.MySqlDataAdapter(mySQL, mycn)
                Dim mycolumn As New DataColumn
                Dim myi As Integer = 0
                Dim myrowsky As Short
                Dim ColCa As String
                ' No parameters here: the product list is not filtered by branch.
                DaBrw.Fill(DsMy, "MyTable")
                For Each mycolumn In DsMy.Tables("MyTable").Columns
                    ColCa = mycolumn.ColumnName
                    Select Case mycolumn.ColumnName
                        Case "product"
                            ColCa = "Kode Produk"
                        Case "desc"
                            ColCa = "Nama Produk"
                    End Select
                    DsMy.Tables("MyTable").Columns(myrowsky).ColumnName = ColCa
                    myrowsky = myrowsky + 1
                Next
                myForm.DtGrid.Text = "Daftar Produk"
                myForm.DtGrid.DataSource = DsMy
                myForm.DtGrid.DataMember = "MyTable"
                myForm.Name = "frmBrowse"
                myForm.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 300
                myForm.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 100
                'Check Row Color
                Dim Urow As UltraWinGrid.UltraGridRow
                For Each Urow In myForm.DtGrid.Rows
                    myi = myi + 1
                    If myi Mod 2 = 1 Then
                        Urow.CellAppearance.BackColor = Color.Khaki
                        Urow.CellAppearance.BackColor2 = Color.White
                        Urow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If

                Next
                If myvar2.Trim <> "" Then
                    Dim urow4 As UltraWinGrid.UltraGridRow
                    Dim strfind As String = myvar2.Trim.ToLower
                    For Each urow4 In myForm.DtGrid.Rows
                        If strfind = Microsoft.VisualBasic.Left(urow4.Cells(0).Text.ToLower, myvar2.Trim.Length) Then
                            urow4.Activated = True
                            Exit For
                        End If
                    Next
                End If
                myForm.ShowDialog()
                If NorneMexMod.mybrw1 <> "" Then
                    myvar2 = NorneMexMod.mybrw1
                End If
        End Select
        ' For the trno list this feeds straight back into the number box.
        Return myvar2
    End Function
    ''' <summary>
    ''' Saves when strstat is empty or deletes when it is D. It checks period, rights, closing and
    ''' content first, resolves the entry number, writes the header and then the detail lines, and
    ''' reports the result. Once past validation it always ends with PClear.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim myerror As Boolean
        myerror = False
        Dim objTra As New ObteNiaTra
        ' F_Period must return O for the picker's date or nothing is written.
        If objTra.F_Period(DTPTgl.Value) <> "O" Then
            MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
            Exit Sub
        End If

        ' At least one of the create, edit or delete rights must be set.
        If NorneMexMod.intCreate = 0 And NorneMexMod.intEdit = 0 And NorneMexMod.intDelete = 0 Then
            MessageBox.Show("Anda tidak boleh bikin Trx baru, Koreksi Trx dan Delete Trx atau hubungin dep Finance")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The closing check is skipped when BooPOSEdit is set or intspecial is nonzero; F_edit
        ' returning 1 for the date blocks the save.
        If NorneMexMod.BooPOSEdit = False And NorneMexMod.intspecial = 0 Then
            Dim inted As Integer
            inted = objTra.F_edit(DTPTgl.Value)
            If NorneMexMod.BooPOSEdit = False And inted = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                Exit Sub
            End If
            NorneMexMod.BooPOSEdit = False
        End If

        ' A loaded entry may not be renumbered: the box must still hold the number it was loaded
        ' with.
        If boobaru = False And TBoxNo.Text.Trim <> OldStrNo.Trim Then
            ErrProv.SetError(TBoxNo, "NO. Saldo Awal tidak boleh diganti")
            myerror = True
        End If
        ' Saving needs at least one grid row with a product code in cell 7; deleting does not look
        ' at the grid.
        If strstat <> "D" Then
            If DTsa.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data Produk yang dipesan")
                myerror = True
            Else
                Dim lvAnH_oKe As Boolean
                Dim lvAngka As Integer
                lvAnH_oKe = True
                For lvAngka = 0 To GrdSA.Rows.Count - 1
                    If GrdSA.Rows(lvAngka).Cells(7).Value <> "" Then
                        lvAnH_oKe = False
                        Exit For
                    End If
                Next
                If lvAnH_oKe = True Then
                    MessageBox.Show("Tidak ada data Produk yang dipesan")
                    myerror = True
                End If
            End If
        End If
        ' Both checks above run before leaving, so the number error and the empty-grid message can
        ' appear together.
        If myerror Then
            Exit Sub
        End If
        myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
        mySQL = ""
        Dim strTgl As String
        ' Dates are sent to the database as yyyyMMdd strings.
        strTgl = DTPTgl.Value.ToString("yyyyMMdd")
        Try
            mycn.Open()
            Dim intTrno As Integer
            ' A new entry with a blank box takes the next number from F_Generate; a return of 0
            ' stops the save. A new entry whose box already holds a number, for example one
            ' generated when serial numbers were entered, keeps that number.
            If boobaru = True And TBoxNo.Text.Trim = "" Then
                intTrno = objTra.F_Generate(NorneMexMod.strgbra, strformcode)
                If intTrno = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' Integer.Parse throws on non-numeric text, and the catch below reports it.
                intTrno = Integer.Parse(TBoxNo.Text)
            End If
            mySQL = ""
            If strstat = "D" Then
                ' Deletion removes the header and this form's serial rows for the number.
                mySQL = "DELETE FROM trhsafa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(intTrno))
                myCommand.ExecuteNonQuery()
                mySQL = "DELETE FROM trdserfa WHERE `branch`=@branch AND `trno`=@trno and form_code='WSA'"
                myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(intTrno))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                ' A new entry inserts the full header; a loaded one builds an UPDATE from only the
                ' fields that differ from the Old* values.
                If boobaru = True Then
                    mySQL = "INSERT INTO trhsafa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`Remarks`,`po_no`)"
                    mySQL = mySQL & " VALUES(@user,@grp,@branch,@trno,@trdate,@remarks,@pono)"
                Else
                    ' Dates are compared by day only, so a different time of day alone is not a
                    ' change.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If
                    If TBoxRem.Text <> OldStrRem Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If
                    If TBoxPO.Text <> OldStrPO Then
                        If mySQL.Trim = "" Then
                            mySQL = "`po_no`=@pono"
                        Else
                            mySQL = mySQL & ",`po_no`=@pono"
                        End If
                    End If
                    ' Example: with only the remarks changed, the statement becomes UPDATE
                    ' `trhsafa` SET `user_update`=@user,`grpu`=@grp,`remarks`=@remarks WHERE
                    ' `branch`=@branch AND `trno`=@trno. With nothing changed, mySQL stays empty
                    ' and no header statement runs.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsafa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                If mySQL <> "" Then
                    ' All seven parameters are added whichever placeholders the text contains.
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                    myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(intTrno))
                    myCommand.Parameters.AddWithValue("@trdate", strTgl)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxRem.Text)
                    myCommand.Parameters.AddWithValue("@pono", TBoxPO.Text)
                    myCommand.ExecuteNonQuery()
                End If
                'SIMPAN Detail
                Dim myRow As UltraWinGrid.UltraGridRow
                Dim strrk, strk, strv, strp As String
                Dim strxp As String
                Dim strdtb, strdtxp, strdta As String
                Dim dtaktif, dtbery, dtborn As Date
                Dim shrt1, shrt2, shrt3 As Short
                Dim dectt, decqty As Decimal
                ' Each grid row runs as its own statement; there is no transaction around the
                ' header and the lines.
                For Each myRow In GrdSA.Rows
                    strp = myRow.Cells(7).Text
                    strk = myRow.Cells(1).Text
                    strrk = myRow.Cells(2).Text
                    dectt = myRow.Cells(3).Value
                    strv = myRow.Cells(4).Text
                    decqty = myRow.Cells(5).Value
                    strxp = myRow.Cells(8).Value
                    shrt1 = myRow.Cells(9).Value
                    shrt2 = myRow.Cells(10).Value
                    shrt3 = myRow.Cells(11).Value
                    ' An empty cell 12 falls back to now.
                    If IsDBNull(myRow.Cells(12).Value) Then
                        dtaktif = Now
                    Else
                        dtaktif = CType(myRow.Cells(12).Value, Date)
                    End If
                    strdta = ""
                    strdtxp = ""
                    strdtb = ""
                    ' Conversion failures on cells 13 and 14 are swallowed and leave their strings
                    ' empty, which binds as NULL below.
                    Try
                        If IsDBNull(myRow.Cells(13).Value) = False Then
                            dtbery = CType(myRow.Cells(13).Value, Date)
                            strdtxp = dtbery.ToString("yyyyMMdd")
                        End If
                    Catch ex As Exception

                    End Try
                    Try
                        If IsDBNull(myRow.Cells(14).Value) = False Then
                            dtborn = CType(myRow.Cells(14).Value, Date)
                            strdtb = dtborn.ToString("yyyyMMdd")
                        End If
                    Catch ex As Exception

                    End Try
                    strdta = dtaktif.ToString("yyyyMMdd")
                    ' Rows without a product code or a location, or with quantity 0 or less, are
                    ' skipped without a message.
                    If strp.Trim <> "" And strv.Trim <> "" And decqty > 0 Then
                        mySQL = ""
                        ' Cell 9 = 1 (added here) inserts a new line. Otherwise cell 10 = 1
                        ' (edited) updates the line whose number is in cell 11. Rows with neither
                        ' flag are left as they are.
                        If shrt1 = 1 Then
                            mySQL = "INSERT INTO `trdsafa`(`user_edit`,`grpe`,`branch`,`trno`,`product`,`qty`,`price`,`colli`,`location`,`dt_born`,`dt_berlaku`,`dt_aktif`)"
                            mySQL = mySQL & " VALUES(@user,@grp,@branch,@trno,@product,@qty,@price,@colli,@location,@dtborn,@dtberlaku,@dtaktif)"
                        ElseIf shrt2 = 1 Then
                            mySQL = "`user_update`=@user,`grpu`=@grp,`product`=@product,`qty`=@qty,`price`=@price,`colli`=@colli,`location`=@location"
                            mySQL = mySQL & ",`dt_born`=@dtborn,`dt_berlaku`=@dtberlaku,`dt_aktif`=@dtaktif"
                            mySQL = "UPDATE `trdsafa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                        End If
                        If mySQL <> "" Then
                            myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, mycn)
                            myCommand.Parameters.AddWithValue("@user", NorneMexMod.strusr)
                            myCommand.Parameters.AddWithValue("@grp", NorneMexMod.strgrp)
                            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                            myCommand.Parameters.AddWithValue("@trno", CStr(intTrno))
                            myCommand.Parameters.AddWithValue("@product", strp)
                            myCommand.Parameters.AddWithValue("@qty", decqty)
                            myCommand.Parameters.AddWithValue("@price", dectt)
                            myCommand.Parameters.AddWithValue("@colli", strrk)
                            myCommand.Parameters.AddWithValue("@location", strv)
                            ' An empty date string binds as DBNull.
                            myCommand.Parameters.AddWithValue("@dtborn", IIf(strdta = "", DBNull.Value, strdta))
                            myCommand.Parameters.AddWithValue("@dtberlaku", IIf(strdtxp = "", DBNull.Value, strdtxp))
                            myCommand.Parameters.AddWithValue("@dtaktif", IIf(strdtb = "", DBNull.Value, strdtb))
                            myCommand.Parameters.AddWithValue("@line", shrt3)
                            myCommand.ExecuteNonQuery()
                        End If
                    End If
                Next
            End If
            ' The confirmation shows the TBoxCons text, a dot and the entry number.
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & intTrno & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intTrno & " telah disimpan ")
            End If

        Catch ex As Exception
            ' A database error lands here after earlier statements may already have run; the form
            ' is still cleared below.
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn.Close()
        Me.Cursor = Cursors.Default
        ' boobaru is cleared before PClear so that its PHapusSeri call skips this number and keeps
        ' the serial rows of the entry just written.
        boobaru = False
        PClear()
    End Sub

    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        ' F1 replaces the box with the browsed number, or keeps the typed text when nothing was
        ' chosen.
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        ' Enter with a number loads that entry, and a number without a header clears the form.
        ' Enter on an empty box starts a new entry: with the create right, save is enabled.
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil1(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. Saldo Awal tidak ketemu")
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            ElseIf NorneMexMod.intCreate = 1 And boobaru = True Then
                'bBaru
                TBarM.Tools(1).SharedProps.Enabled = True
            End If
            ' Focus moves on to the date after loading or starting an entry.
            DTPTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        ' A right click browses the same way F1 does.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        ' Enter moves to PO. Any other key enables save when the date's day differs from
        ' OldDTPTgl: new entries need the create right, and loaded ones need the edit right and a
        ' dst other than 006. Nothing here disables save again if the value returns to the old
        ' one.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxPO.Focus()
            Case Else
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            'bsimpan
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            'bsimpan
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub


    Private Sub TBoxPO_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxPO.KeyUp
        ' Same rule as the date field: Enter moves on to remarks and other keys compare the text
        ' with OldStrPO.
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxRem.Focus()
            Case Else
                If TBoxPO.Text <> OldStrPO Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            'bsimpan
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            'bsimpan
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub


    Private Sub TBoxRem_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxRem.KeyUp
        ' Tab into an empty grid seeds the first line; other keys compare the remarks with
        ' OldStrRem to enable save.
        Select Case e.KeyCode
            Case Keys.Tab
                If GrdSA.Rows.Count = 0 Then
                    Dim myrowbr As DataRow
                    ' A seeded row has number 1, price 0, the first location code from DDownLoc,
                    ' qty 0, the new-row flag in cell 9 and now in cell 12. Every row-seeding spot
                    ' in this form uses the same values apart from the number.
                    myrowbr = DTsa.NewRow()
                    myrowbr(0) = 1
                    myrowbr(3) = 0
                    If DDownLoc.Rows.Count > 0 Then
                        myrowbr(4) = DDownLoc.Rows(0).Cells(0).Value
                    End If
                    myrowbr(5) = 0
                    myrowbr(9) = 1
                    myrowbr(12) = Now()
                    DTsa.Rows.Add(myrowbr)
                    ' Refresh makes the new DTsa row available in GrdSA before it is activated.
                    GrdSA.Refresh()
                    GrdSA.Rows(0).Activate()
                    GrdSA.ActiveRow.Cells(1).Activate()
                    If GrdSA.Rows.Count Mod 2 = 1 Then
                        GrdSA.ActiveRow.CellAppearance.BackColor = Color.Khaki
                        GrdSA.ActiveRow.CellAppearance.BackColor2 = Color.White
                        GrdSA.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                    ' F2 goes to the product cell that was just activated.
                    SendKeys.Send("{F2}")
                End If
            Case Else
                If TBoxRem.Text <> OldStrRem Then
                    If boobaru Then
                        If NorneMexMod.intCreate = 1 Then
                            'bsimpan
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    Else
                        If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                            'bsimpan
                            TBarM.Tools(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Checks and carries out row deletion in the database before the grid removes the rows. The
    ''' grid's own prompt is replaced by one yes/no question naming the active row's number. Rows
    ''' with cell 9 = 0 are deleted line by line, together with their serial rows when flagged; rows
    ''' added in this session only leave the grid. Setting e.Cancel keeps every selected row in the
    ''' grid.
    ''' </summary>
    Private Sub GrdSA_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdSA.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        ' No delete right, or a locked entry with dst 006, cancels without a message.
        If NorneMexMod.intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If
        Dim objTra As New ObteNiaTra()
        If NorneMexMod.BooPOSEdit = False And NorneMexMod.intspecial = 0 Then
            Dim inted As Integer
            inted = objTra.F_edit(DTPTgl.Value)
            If NorneMexMod.BooPOSEdit = False And inted = 1 Then
                MessageBox.Show("Transaksi tanggal " & DTPTgl.Value & " telah di closing, tidak boleh edit lagi atau hubungin dep Finance")
                e.Cancel = True
                Exit Sub
            End If
            NorneMexMod.BooPOSEdit = False
        End If
        ' The question names only the active row, even when several rows are selected.
        Dim result As DialogResult = MessageBox.Show("Hapus baris " & GrdSA.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If DialogResult.No = result Then
            e.Cancel = True
            Exit Sub
        Else
            ' Only rows with cell 9 = 0 reach the database; rows with cell 9 = 1 exist only in the
            ' grid.
            For Each dr As UltraWinGrid.UltraGridRow In e.Rows
            If dr.Cells(9).Value = 0 Then
                ' The period check runs for each of these rows, so a closed period cancels at the
                ' first one.
                If objTra.F_Period(DTPTgl.Value) <> "O" Then
                    MessageBox.Show("Periode tgl " & DTPTgl.Value & " telah di tutup atau belum tersedia,silahkan hub dep Finance atau IT")
                    e.Cancel = True
                    Exit Sub
                End If
                Dim CnHps As New MySql.Data.MySqlClient.MySqlConnection
                Dim trno, ln As Integer
                trno = Integer.Parse(TBoxNo.Text)
                ln = dr.Cells(11).Value
                CnHps = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)
                Try
                    CnHps.Open()
                    ' The detail row is addressed by its stored line number from cell 11.
                    mySQL = "DELETE FROM trdsafa WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                    myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, CnHps)
                    myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(trno))
                    myCommand.Parameters.AddWithValue("@line", CStr(ln))
                    myCommand.ExecuteNonQuery()
                    ' Serial rows are matched by form code, number, product code, colli and
                    ' location, the same values handed to FrmNoSeri.
                    If dr.Cells(8).Value = 1 Then
                        mySQL = "DELETE FROM `trdserfa` WHERE `branch`=@branch AND `form_code`=@formcode AND `trno`=@trno AND `product`=@product AND `colli`=@colli AND `location`=@location"
                        myCommand = New MySql.Data.MySqlClient.MySqlCommand(mySQL, CnHps)
                        myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
                        myCommand.Parameters.AddWithValue("@formcode", strformcode)
                        myCommand.Parameters.AddWithValue("@trno", CStr(trno))
                        myCommand.Parameters.AddWithValue("@product", dr.Cells(7).Text.Trim)
                        myCommand.Parameters.AddWithValue("@colli", dr.Cells(2).Text.Trim)
                        myCommand.Parameters.AddWithValue("@location", dr.Cells(4).Text.Trim)
                        myCommand.ExecuteNonQuery()
                    End If

                Catch ex As Exception
                    MessageBox.Show("Error Code " & ex.Message)
                    ' A failure cancels the whole grid deletion and stops the loop; rows already
                    ' deleted earlier in the loop stay deleted in the database.
                    e.Cancel = True
                End Try
                CnHps.Close()
                If e.Cancel Then Exit For
            End If
            Next
            Dim myRow As UltraWinGrid.UltraGridRow
            Dim decqty2 As Decimal
            For Each myRow In GrdSA.Rows
                ' The total is recomputed from rows that have a product code and are not in
                ' e.Rows, or from every such row when cancelled. Example: totals 100, 200 and 300
                ' with the middle row deleted give 400.
                If myRow.Cells(7).Value <> "" And (e.Cancel Or Array.IndexOf(e.Rows, myRow) < 0) Then
                    decqty2 = decqty2 + myRow.Cells(6).Value

                End If
            Next
            CEdtBayar.Value = decqty2

        End If
    End Sub

    Private Sub GrdSA_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdSA.CellChange

        If e.Cell.DataChanged Then
            ' Rows with cell 9 = 1 only need the create right to enable save. Other rows get the
            ' edited flag in cell 10, which makes PSaved update them, and need the edit right.
            ' Both cases require a dst other than 006.
            If GrdSA.ActiveRow.Cells(9).Value = 1 Then
                If NorneMexMod.intCreate = 1 And OldStrdst <> "006" Then
                    'bsimpan
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If NorneMexMod.intEdit = 1 And OldStrdst <> "006" Then
                    GrdSA.ActiveRow.Cells(10).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub


    Private Sub GrdSA_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdSA.ClickCellButton
        ' Opens the serial-number dialog for the active row when its seri flag in cell 8 is 1.
        If Not IsNothing(GrdSA.ActiveRow) And GrdSA.Rows.Count > 0 Then
            MessageBox.Show("nil " & GrdSA.ActiveRow.Cells(8).Text.Trim)
            If GrdSA.ActiveRow.Cells(8).Text.Trim = 1 Then
                ' The location must be set first because serial rows are keyed by it.
                If GrdSA.ActiveRow.Cells(4).Text.Trim = "" Then
                    MessageBox.Show("Lokasi tidak boleh kosong")
                    Exit Sub
                End If
                Dim objTra As New ObteNiaTra
                Dim intTrno As Integer
                ' An entry without a number gets one now, before the first save, so FrmNoSeri has
                ' a number to store serial rows under. PSaved later reuses it, and PHapusSeri
                ' removes the rows if the entry is never saved.
                If TBoxNo.Text.Trim = "" Then
                    intTrno = objTra.F_Generate(NorneMexMod.strgbra, strformcode)
                    TBoxNo.Text = intTrno
                End If
                Dim FrmBr As New FrmNoSeri
                FrmBr.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                FrmBr.strformcode = strformcode
                FrmBr.strcol = GrdSA.ActiveRow.Cells(2).Text
                FrmBr.strprod = GrdSA.ActiveRow.Cells(7).Text
                FrmBr.strloc = GrdSA.ActiveRow.Cells(4).Text.Trim
                FrmBr.strtipe = ""
                ' The current quantity goes to the dialog's label; the str* and stro* fields
                ' receive the same values.
                FrmBr.LblTot3.Text = GrdSA.ActiveRow.Cells(5).Value
                FrmBr.stroformcode = strformcode
                FrmBr.strocol = GrdSA.ActiveRow.Cells(2).Text
                FrmBr.stroprod = GrdSA.ActiveRow.Cells(7).Text
                FrmBr.stroloc = GrdSA.ActiveRow.Cells(4).Text.Trim
                FrmBr.strpo = TBoxPO.Text
                ' mybrw1 is primed with 0 so that a dialog which sets nothing leaves the row
                ' untouched.
                NorneMexMod.mybrw1 = "0"
                FrmBr.ShowDialog()
                Try
                    ' A positive count from the dialog becomes the quantity and cell 16 records
                    ' the entry number. A non-numeric mybrw1 throws inside the Try and is ignored.
                    If Integer.Parse(NorneMexMod.mybrw1) > 0 Then
                        GrdSA.ActiveRow.Cells(5).Value = Integer.Parse(NorneMexMod.mybrw1)
                        If GrdSA.ActiveRow.Cells(5).Value > 0 Then
                            GrdSA.ActiveRow.Cells(16).Value = Integer.Parse(TBoxNo.Text.Trim)
                        Else
                            GrdSA.ActiveRow.Cells(16).Value = 0
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If
        End If

    End Sub


    ''' <summary>
    ''' Drives keyboard entry in the grid. Enter or Right moves forward through the columns,
    ''' checking product and colli and recalculating totals on the way; Left moves back; Up and Down
    ''' move between rows; and F1 on the product column opens the product list. Column cases are
    ''' matched on the lowercased column name.
    ''' </summary>
    Private Sub GrdSA_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdSA.KeyUp
        ' Delete, Backspace or no active cell end the handler here, and with no active cell and an
        ' empty grid a first row is seeded. Leaving here also keeps the lines below from reading a
        ' null ActiveCell.
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdSA.ActiveCell) = True Then
            If IsNothing(GrdSA.ActiveCell) = True And GrdSA.Rows.Count = 0 Then
                Dim myrowbr As DataRow
                myrowbr = DTsa.NewRow()
                myrowbr(0) = 1
                myrowbr(3) = 0
                If DDownLoc.Rows.Count > 0 Then
                    myrowbr(4) = DDownLoc.Rows(0).Cells(0).Value
                End If
                myrowbr(5) = 0
                myrowbr(9) = 1
                myrowbr(12) = Now()
                DTsa.Rows.Add(myrowbr)
                GrdSA.Refresh()
                GrdSA.Rows(DTsa.Rows.Count - 1).Activate()
                GrdSA.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")

            End If
            Exit Sub
        ElseIf GrdSA.ActiveCell.Column.Index = 1 Then
            Dim MenuP As FrmMain
            MenuP = Me.MdiParent
            MenuP.StBar.Panels(0).Text = "<RIGHTMOUSE> Or <F1> Daftar Produk"
        Else
            Dim MenuP As FrmMain
            MenuP = Me.MdiParent
            MenuP.StBar.Panels(0).Text = ""
        End If
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Right
                Select Case GrdSA.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        'Produk
                        GrdSA.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")
                    ' Enter on a filled product cell checks for duplicates and then resolves the
                    ' description to a code through FTampilProduk.
                    Case "produk"
                        If GrdSA.ActiveCell.Text.Trim <> "" Then
                            Dim lvrw As String
                            Dim strElDb, strEld As String
                            lvrw = GrdSA.ActiveRow.Cells(0).Text
                            strEld = GrdSA.ActiveRow.Cells(1).Text
                            strElDb = GrdSA.ActiveRow.Cells(2).Text
                            Dim lvango As Boolean = False
                            Dim lvAng As Integer
                            For lvAng = 0 To GrdSA.Rows.Count - 1
                                ' A duplicate is another row with the same description in cell 1
                                ' and colli in cell 2. Other rows are told apart by comparing this
                                ' row's number with index + 1, which relies on the 1..n numbering.
                                ' Example: row 3 with the same pair as row 1 reports row 1 and
                                ' clears the product.
                                If lvrw <> CType(lvAng + 1, String) And strEld = GrdSA.Rows(lvAng).Cells(1).Text And strElDb = GrdSA.Rows(lvAng).Cells(2).Text Then
                                    lvango = True
                                    lvrw = CType(lvAng + 1, String)
                                    Exit For
                                End If

                            Next
                            If lvango Then
                                GrdSA.ActiveCell.Value = ""
                                GrdSA.ActiveRow.Cells(7).Value = ""
                                MessageBox.Show("Produk duplikat dengan baris " & lvrw)
                                Exit Sub
                            End If
                            Dim strCodex As String
                            ' FTampilProduk also sets cell 8 and colours cell 15 for the active
                            ' row.
                            strCodex = FTampilProduk(GrdSA.ActiveCell.Text)
                            If strCodex.Trim = "" Then
                                MessageBox.Show("Produk ini belum terdaftar di database")
                                GrdSA.ActiveCell.Value = ""
                                GrdSA.ActiveRow.Cells(7).Value = ""
                            Else
                                GrdSA.ActiveRow.Cells(7).Value = strCodex
                                GrdSA.ActiveRow.Cells(2).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        Else
                            ' An emptied product cell clears the code and moves on to colli.
                            GrdSA.ActiveRow.Cells(7).Value = ""
                            GrdSA.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")
                        End If

                    ' The colli step repeats the duplicate check because changing colli can also
                    ' create a clash; a hit clears only the colli cell.
                    Case "colli"
                        Dim lvrw As String
                        Dim strElDb, strEld As String
                        lvrw = GrdSA.ActiveRow.Cells(0).Text
                        strEld = GrdSA.ActiveRow.Cells(1).Text
                        strElDb = GrdSA.ActiveRow.Cells(2).Text
                        Dim lvango As Boolean = False
                        Dim lvAng As Integer
                        For lvAng = 0 To GrdSA.Rows.Count - 1
                            If lvrw <> CType(lvAng + 1, String) And strEld = GrdSA.Rows(lvAng).Cells(1).Text And strElDb = GrdSA.Rows(lvAng).Cells(2).Text Then
                                lvango = True
                                lvrw = CType(lvAng + 1, String)
                                Exit For
                            End If

                        Next
                        If lvango Then
                            GrdSA.ActiveCell.Value = ""
                            MessageBox.Show("Produk duplikat dengan baris " & lvrw)
                            Exit Sub
                        End If

                        GrdSA.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    ' From price, focus moves to location. Totals are recalculated only for rows
                    ' flagged new in cell 9 or edited in cell 10.
                    Case "harga"
                        GrdSA.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                        GrdSA.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                        If GrdSA.ActiveRow.Cells(9).Value = 1 Or GrdSA.ActiveRow.Cells(10).Value = 1 Then
                            phitung1()
                        End If
                    Case "lokasi"
                        GrdSA.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                    ' From quantity or total, focus jumps to cell 12, skipping over the total
                    ' column.
                    Case "quantity", "total"
                        GrdSA.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                        GrdSA.ActiveRow.Cells(12).Activate()
                        SendKeys.Send("{F2}")
                        If GrdSA.ActiveCell.Column.ToString.ToLower <> "total" Then
                            If GrdSA.ActiveRow.Cells(9).Value = 1 Or GrdSA.ActiveRow.Cells(10).Value = 1 Then
                                phitung1()
                            End If
                        End If
                    Case "tglmasuk"
                        GrdSA.ActiveRow.Cells(13).Activate()
                        SendKeys.Send("{F2}")
                        If GrdSA.ActiveRow.Cells(9).Value = 1 Or GrdSA.ActiveRow.Cells(10).Value = 1 Then
                            phitung1()
                        End If
                    Case "tglberlaku"
                        GrdSA.ActiveRow.Cells(14).Activate()
                        SendKeys.Send("{F2}")
                    ' Enter in the last date column opens the serial dialog for serial-flagged
                    ' rows, the same way the cell button does.
                    Case "tglaktif"
                        If e.KeyCode = Keys.Enter Then
                            If GrdSA.ActiveRow.Cells(8).Text.Trim = 1 Then
                                If GrdSA.ActiveRow.Cells(4).Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                End If
                                Dim objTra As New ObteNiaTra
                                Dim intTrno As Integer
                                If TBoxNo.Text.Trim = "" Then
                                    intTrno = objTra.F_Generate(NorneMexMod.strgbra, strformcode)
                                    TBoxNo.Text = intTrno
                                End If
                                Dim FrmBr As New FrmNoSeri
                                FrmBr.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                FrmBr.strformcode = strformcode
                                FrmBr.strcol = GrdSA.ActiveRow.Cells(2).Text
                                FrmBr.strprod = GrdSA.ActiveRow.Cells(7).Text
                                FrmBr.strloc = GrdSA.ActiveRow.Cells(4).Text.Trim
                                FrmBr.strtipe = ""
                                FrmBr.LblTot3.Text = GrdSA.ActiveRow.Cells(5).Value
                                FrmBr.stroformcode = strformcode
                                FrmBr.strocol = GrdSA.ActiveRow.Cells(2).Text
                                FrmBr.stroprod = GrdSA.ActiveRow.Cells(7).Text
                                FrmBr.stroloc = GrdSA.ActiveRow.Cells(4).Text.Trim
                                FrmBr.strpo = TBoxPO.Text
                                NorneMexMod.mybrw1 = "0"
                                FrmBr.ShowDialog()
                                Try
                                    If Integer.Parse(NorneMexMod.mybrw1) > 0 Then
                                        GrdSA.ActiveRow.Cells(5).Value = Integer.Parse(NorneMexMod.mybrw1)
                                        If GrdSA.ActiveRow.Cells(5).Value > 0 Then
                                            GrdSA.ActiveRow.Cells(16).Value = Integer.Parse(TBoxNo.Text.Trim)
                                        Else
                                            GrdSA.ActiveRow.Cells(16).Value = 0
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If


                        ' Serial rows continue to cell 15; other rows go to the next row's product
                        ' cell, or a new row is appended after the last one.
                        If GrdSA.ActiveRow.Cells(8).Value = 1 Then
                            GrdSA.ActiveRow.Cells(15).Activate()
                            SendKeys.Send("{F2}")
                        Else
                            Dim inti As Integer
                            inti = GrdSA.ActiveCell.Column.Index
                            If GrdSA.ActiveRow.Index < GrdSA.Rows.Count - 1 Then
                                GrdSA.Rows(GrdSA.ActiveRow.Index + 1).Activate()
                                GrdSA.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            ElseIf GrdSA.ActiveRow.Index = GrdSA.Rows.Count - 1 Then
                                Dim myrowbr As DataRow
                                myrowbr = DTsa.NewRow()
                                ' The appended row is numbered one past the current row, for
                                ' example 5 after 4.
                                myrowbr(0) = GrdSA.ActiveRow.Cells(0).Value + 1
                                myrowbr(3) = 0
                                If DDownLoc.Rows.Count > 0 Then
                                    myrowbr(4) = DDownLoc.Rows(0).Cells(0).Value
                                End If
                                myrowbr(5) = 0
                                myrowbr(9) = 1
                                myrowbr(12) = Now()
                                DTsa.Rows.Add(myrowbr)
                                GrdSA.Refresh()
                                GrdSA.Rows(DTsa.Rows.Count - 1).Activate()
                                ' Stripe parity uses the new row count, matching the odd-row khaki
                                ' pattern of FTampil1.
                                If GrdSA.Rows.Count Mod 2 = 1 Then
                                    GrdSA.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                    GrdSA.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GrdSA.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                                End If
                                GrdSA.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                            End If
                        End If

                    ' seri1 (cell 15) repeats the serial dialog on Enter and then always moves to
                    ' the next row or a new one.
                    Case "seri1"
                        If e.KeyCode = Keys.Enter Then
                            If GrdSA.ActiveRow.Cells(8).Text.Trim = 1 Then
                                If GrdSA.ActiveRow.Cells(4).Text.Trim = "" Then
                                    MessageBox.Show("Lokasi tidak boleh kosong")
                                    Exit Sub
                                End If
                                Dim objTra As New ObteNiaTra
                                Dim intTrno As Integer
                                If TBoxNo.Text.Trim = "" Then
                                    intTrno = objTra.F_Generate(NorneMexMod.strgbra, strformcode)
                                    TBoxNo.Text = intTrno
                                End If
                                Dim FrmBr As New FrmNoSeri
                                FrmBr.inttrno = Integer.Parse(TBoxNo.Text.Trim)
                                FrmBr.strformcode = strformcode
                                FrmBr.strcol = GrdSA.ActiveRow.Cells(2).Text
                                FrmBr.strprod = GrdSA.ActiveRow.Cells(7).Text
                                FrmBr.strloc = GrdSA.ActiveRow.Cells(4).Text.Trim
                                FrmBr.strtipe = ""
                                FrmBr.LblTot3.Text = GrdSA.ActiveRow.Cells(5).Value
                                FrmBr.stroformcode = strformcode
                                FrmBr.strocol = GrdSA.ActiveRow.Cells(2).Text
                                FrmBr.stroprod = GrdSA.ActiveRow.Cells(7).Text
                                FrmBr.stroloc = GrdSA.ActiveRow.Cells(4).Text.Trim
                                FrmBr.strpo = TBoxPO.Text
                                NorneMexMod.mybrw1 = "0"
                                FrmBr.ShowDialog()
                                Try
                                    If Integer.Parse(NorneMexMod.mybrw1) > 0 Then
                                        GrdSA.ActiveRow.Cells(5).Value = Integer.Parse(NorneMexMod.mybrw1)
                                        If GrdSA.ActiveRow.Cells(5).Value > 0 Then
                                            GrdSA.ActiveRow.Cells(16).Value = Integer.Parse(TBoxNo.Text.Trim)
                                        Else
                                            GrdSA.ActiveRow.Cells(16).Value = 0
                                        End If
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If

                        Dim inti As Integer
                        inti = GrdSA.ActiveCell.Column.Index
                        If GrdSA.ActiveRow.Index < GrdSA.Rows.Count - 1 Then
                            GrdSA.Rows(GrdSA.ActiveRow.Index + 1).Activate()
                            GrdSA.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        ElseIf GrdSA.ActiveRow.Index = GrdSA.Rows.Count - 1 Then
                            Dim myrowbr As DataRow
                            myrowbr = DTsa.NewRow()
                            myrowbr(0) = GrdSA.ActiveRow.Cells(0).Value + 1
                            myrowbr(3) = 0
                            If DDownLoc.Rows.Count > 0 Then
                                myrowbr(4) = DDownLoc.Rows(0).Cells(0).Value
                            End If
                            myrowbr(5) = 0
                            myrowbr(9) = 1
                            myrowbr(12) = Now()
                            DTsa.Rows.Add(myrowbr)
                            GrdSA.Refresh()
                            GrdSA.Rows(DTsa.Rows.Count - 1).Activate()
                            If GrdSA.Rows.Count Mod 2 = 1 Then
                                GrdSA.ActiveRow.CellAppearance.BackColor = Color.Khaki
                                GrdSA.ActiveRow.CellAppearance.BackColor2 = Color.White
                                GrdSA.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                            End If
                            GrdSA.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                End Select

            Case Keys.Down
                Dim inti As Integer
                inti = GrdSA.ActiveCell.Column.Index

                ' Down acts only from a column whose name is location; there it appends a row at
                ' the end or moves down, keeping the same column.
                If GrdSA.ActiveCell.Column.ToString.ToLower = "location" Then
                    If GrdSA.ActiveRow.Index = GrdSA.Rows.Count - 1 Then
                        Dim myrowbr As DataRow
                        myrowbr = DTsa.NewRow()
                        myrowbr(0) = GrdSA.ActiveRow.Cells(0).Value + 1
                        myrowbr(3) = 0
                        If DDownLoc.Rows.Count > 0 Then
                            myrowbr(4) = DDownLoc.Rows(0).Cells(0).Value
                        End If
                        myrowbr(5) = 0
                        myrowbr(9) = 1
                        myrowbr(12) = Now()
                        DTsa.Rows.Add(myrowbr)
                        GrdSA.Refresh()
                        GrdSA.Rows(DTsa.Rows.Count - 1).Activate()
                        GrdSA.ActiveRow.Cells(inti).Activate()
                        If GrdSA.Rows.Count Mod 2 = 1 Then
                            GrdSA.ActiveRow.CellAppearance.BackColor = Color.Khaki
                            GrdSA.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdSA.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf GrdSA.ActiveRow.Index < GrdSA.Rows.Count - 1 Then

                        GrdSA.Rows(GrdSA.ActiveRow.Index + 1).Activate()
                        GrdSA.ActiveRow.Cells(inti).Activate()
                        SendKeys.Send("{F2}")
                    End If
                End If
            ' Up moves to the same column of the previous row, if there is one.
            Case Keys.Up
                Dim inti As Integer
                inti = GrdSA.ActiveCell.Column.Index
                If GrdSA.ActiveRow.Index > 0 Then
                    GrdSA.Rows(GrdSA.ActiveRow.Index - 1).Activate()
                    GrdSA.ActiveRow.Cells(inti).Activate()
                    SendKeys.Send("{F2}")
                End If

            ' Left mirrors the forward order; from the number column it moves up a row to that
            ' row's product cell.
            Case Keys.Left
                Select Case GrdSA.ActiveCell.Column.ToString.ToLower
                    Case "no"
                        If GrdSA.ActiveRow.Index > 0 Then
                            GrdSA.Rows(GrdSA.ActiveRow.Index - 1).Activate()
                            GrdSA.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        End If
                    Case "produk"
                        GrdSA.ActiveRow.Cells(0).Activate()
                        SendKeys.Send("{F2}")
                    Case "colli"
                        'Produk
                        GrdSA.ActiveRow.Cells(1).Activate()
                        SendKeys.Send("{F2}")

                    Case "harga"
                        GrdSA.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                        GrdSA.ActiveRow.Cells(2).Activate()
                        SendKeys.Send("{F2}")
                        If GrdSA.ActiveRow.Cells(9).Value = 1 Or GrdSA.ActiveRow.Cells(10).Value = 1 Then
                            phitung1()
                        End If
                    Case "lokasi"
                        GrdSA.ActiveRow.Cells(3).Activate()
                        SendKeys.Send("{F2}")
                    Case "quantity", "total"

                        GrdSA.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                        GrdSA.ActiveRow.Cells(4).Activate()
                        SendKeys.Send("{F2}")
                        If GrdSA.ActiveCell.Column.ToString.ToLower <> "total" Then
                            If GrdSA.ActiveRow.Cells(9).Value = 1 Or GrdSA.ActiveRow.Cells(10).Value = 1 Then
                                phitung1()
                            End If
                        End If
                    Case "tglmasuk"
                        GrdSA.ActiveRow.Cells(5).Activate()
                        SendKeys.Send("{F2}")
                        If GrdSA.ActiveRow.Cells(9).Value = 1 Or GrdSA.ActiveRow.Cells(10).Value = 1 Then
                            phitung1()
                        End If
                    Case "tglberlaku"
                        GrdSA.ActiveRow.Cells(12).Activate()
                        SendKeys.Send("{F2}")
                    Case "tglaktif"
                        GrdSA.ActiveRow.Cells(13).Activate()
                        SendKeys.Send("{F2}")
                End Select

            ' F1 in the product column browses products; the shown text comes from the return
            ' value and the code from mybrw2.
            Case Keys.F1
                Select Case GrdSA.ActiveCell.Column.ToString.ToLower
                    Case "produk"
                        GrdSA.ActiveCell.Value = FBrw("produk", GrdSA.ActiveCell.Text)
                        GrdSA.ActiveRow.Cells(7).Value = NorneMexMod.mybrw2
                End Select

        End Select
    End Sub

    Private Sub GrdSA_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdSA.MouseClick
        ' A click on an empty grid seeds the first row so there is always a row to type in.
        If GrdSA.Rows.Count = 0 Then
            Dim myrowbr As DataRow
            myrowbr = DTsa.NewRow()
            myrowbr(0) = 1
            myrowbr(3) = 0
            If DDownLoc.Rows.Count > 0 Then
                myrowbr(4) = DDownLoc.Rows(0).Cells(0).Value
            End If
            myrowbr(5) = 0
            myrowbr(9) = 1
            myrowbr(12) = Now()
            DTsa.Rows.Add(myrowbr)
            GrdSA.Refresh()
            GrdSA.Rows(0).Activate()
            GrdSA.ActiveRow.Cells(1).Activate()
            If GrdSA.Rows.Count Mod 2 = 1 Then
                GrdSA.ActiveRow.CellAppearance.BackColor = Color.Khaki
                GrdSA.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdSA.ActiveRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
            End If

            SendKeys.Send("{F2}")
        End If
    End Sub

    ''' <summary>
    ''' Opening the product context menu runs the product browse when the active cell is in the
    ''' product column; exceptions, such as having no active cell, are swallowed.
    ''' </summary>
    Private Sub CMnProduk_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CMnProduk.Opening
        If GrdSA.Rows.Count > 0 Then
            Try
                If GrdSA.ActiveCell.Column.Index = 1 Then
                    GrdSA.ActiveCell.Value = FBrw("produk", GrdSA.ActiveCell.Text)
                    GrdSA.ActiveRow.Cells(7).Value = NorneMexMod.mybrw2
                End If
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Sets the active row's total to price times quantity and refreshes CEdtBayar with the sum of
    ''' all positive totals; NULL, zero and negative totals are left out. Example: price 1500 and
    ''' qty 4 give 6000, and with other rows at 2500 and 0 the shown total is 8500.
    ''' </summary>
    Sub phitung1()
        GrdSA.ActiveRow.Cells(6).Value = GrdSA.ActiveRow.Cells(3).Value * GrdSA.ActiveRow.Cells(5).Value
        Dim myRow As UltraWinGrid.UltraGridRow
        Dim decqty2 As Decimal
        For Each myRow In GrdSA.Rows
            If Not IsDBNull(myRow.Cells(6).Value) Then
                If myRow.Cells(6).Value > 0 Then
                    decqty2 = decqty2 + myRow.Cells(6).Value
                End If
            End If
        Next
        CEdtBayar.Value = decqty2

    End Sub

End Class
