' Windows form for entering, loading, saving and deleting SPPK transactions: a header (trdate,
' cd_dep, remarks) in trhsppkfa and detail lines (cd_jab, pangkat, cd_pendidikan, jlh, remarks,
' line) in trdsppkfa, keyed by branch and number. Load fills three name/code lookup tables and
' binds them to the department combo and two grid drop-down columns, so the form shows names while
' the tables store codes. Enter on a typed number calls FTampil1, which loads header and lines,
' snapshots the header in the Old* fields and sets boobaru False. Later edits are compared with
' those snapshots and the rights flags to enable Save. PSaved validates the form, converts names
' back to codes and writes everything in one transaction, choosing insert or update per line from
' two flag cells that the grid handlers set.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Public Class FrmSppk
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds a new, unsaved transaction. FTampil1 sets it False when a stored
    ''' one is found. PSaved uses it to choose between INSERT and UPDATE for the header, and between
    ''' a generated number and the typed one.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Each method reassigns this from F_con before opening it. Load uses the main database for
    ''' departments; every other method uses the personnel database.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Lookup tables with the name in column 0 and the code in column 1. Load fills them, and every
    ''' code/name conversion in this form scans them linearly.
    ''' </summary>
    Dim DtJab As New DataTable
    Dim DtPend As New DataTable
    Dim DtDep As New DataTable
    ''' <summary>
    ''' Built in code rather than placed on the form. Load binds them to DtJab and DtPend and
    ''' attaches them as value lists to grid columns 1 and 3.
    ''' </summary>
    Dim CboJab As New UltraCombo
    Dim CBoPendidikan As New UltraCombo
    ''' <summary>
    ''' Snapshot of the header as last loaded or cleared. Handlers compare it with the controls to
    ''' decide whether Save is enabled, and PSaved uses it to pick which header fields to update.
    ''' OldStrdst holds the stored dst value; when it equals "006", editing and deleting are
    ''' blocked.
    ''' </summary>
    Dim OldDttgl As Date
    Dim OldStrNo, OldStrdst, OldstrDep, OldstrKet As String


    ''' <summary>
    ''' Rights are read again each time the form gets focus. Delete is switched off here and only
    ''' FTampil1 turns it back on, while Preview follows the preview or print right.
    ''' </summary>
    Private Sub FrmSppk_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "pksppk")
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Every activation puts the cursor back in the number box.
    ''' </summary>
    Private Sub FrmSPpk_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    ''' <summary>
    ''' Builds the lookup tables and the grid bindings. Save and Delete start disabled until a
    ''' number is entered or a stored transaction is loaded.
    ''' </summary>
    Private Sub FrmSppk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "pksppk")
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If


        ' Tooltips explain that Enter on an empty number starts a new entry, a typed number loads
        ' a stored one, and right-click or F1 lists numbers.
        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & "<INPUT NO. SPD> untuk panggil No. SPD yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. SPD ")

        TTips.SetToolTip(CboDep, "Pilih Nama Departemen")

        TTips.SetToolTip(DTPTgl, "Tgl Transaksi SPPK")

        ' Captions are set, but each table adds its name column first. So column 0 is the name and
        ' column 1 the code, matching myRow(0) and myRow(1) below.
        Dim column1 As New DataColumn
        Dim column2 As New DataColumn
        Dim column3 As New DataColumn
        Dim column4 As New DataColumn
        Dim column5 As New DataColumn
        Dim column6 As New DataColumn

        column1.Caption = "Kode"
        column2.Caption = "Nama Departemen"
        column3.Caption = "Kode"
        column4.Caption = "Nama Jabatan"
        column5.Caption = "Kode"
        column6.Caption = "Pendidikan"

        DtDep.Columns.Add(column2)
        DtDep.Columns.Add(column1)

        DtJab.Columns.Add(column4)
        DtJab.Columns.Add(column3)

        DtPend.Columns.Add(column6)
        DtPend.Columns.Add(column5)

        Dim NorneMexTra1 As New ObteNiaTra

        ' Departments come from the main database; after this block the connection is replaced
        ' with one to the personnel database.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        boobaru = True

        ' strformcode identifies this form to F_formcode here and to F_Generate when PSaved needs
        ' a new number.
        strformcode = "SPPK"

        ' TBoxCons shows what F_formcode returns for this form code; PSaved's messages and the
        ' preview form both use this text.
        TBoxCons.Text = NorneMexTra1.F_formcode(strformcode)


        Dim myReader As MySqlDataReader

        Dim vkode As String
        Dim vnama As String

        Try
            mycn.Open()
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read
                ' Null code or name columns become empty strings, so the lookup tables never hold
                ' DBNull.
                vkode = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                vnama = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                Dim myRow As DataRow = DtDep.NewRow()
                myRow(0) = vnama
                myRow(1) = vkode
                DtDep.Rows.Add(myRow)
            Loop
            myReader.Close()


        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        ' Close runs outside the Try, so the connection is closed even after a query error; the
        ' combo is still bound, just with fewer rows.
        mycn.Close()

        ' Positions and schools share one connection. A failure in the first query skips the
        ' second one, leaving DtPend empty.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()

            mySQL = "select name, code from master_jabatan order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read
                vkode = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                vnama = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                Dim myRow As DataRow = DtJab.NewRow()
                myRow(0) = vnama
                myRow(1) = vkode
                DtJab.Rows.Add(myRow)
            Loop
            myReader.Close()

            mySQL = "select name, code from master_sekolah order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myReader = myCommand.ExecuteReader()
            Do While myReader.Read
                vkode = IIf(IsDBNull(myReader.Item("code")), "", myReader.Item("code"))
                vnama = IIf(IsDBNull(myReader.Item("name")), "", myReader.Item("name"))
                Dim myRow As DataRow = DtPend.NewRow()
                myRow(0) = vnama
                myRow(1) = vkode
                DtPend.Rows.Add(myRow)
            Loop
            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try
        mycn.Close()
        ' initialize CboDep
        CboDep.DataSource = DtDep

        ' The name column is wide and the code column narrow, since the name is the text shown and
        ' matched elsewhere.
        CboDep.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboDep.DisplayLayout.Bands(0).Columns(1).Width = 60

        ' initialize CboJab
        CboJab.DataSource = DtJab

        CboJab.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboJab.DisplayLayout.Bands(0).Columns(1).Width = 60

        ' initialize cbopendidikan
        CBoPendidikan.DataSource = DtPend

        CBoPendidikan.DisplayLayout.Bands(0).Columns(0).Width = 200
        CBoPendidikan.DisplayLayout.Bands(0).Columns(1).Width = 60

        ' jumpstart buat nampilin grid juga

        GrdKar.DisplayLayout.Bands(0).Columns(1).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        ' With these value lists, cells 1 and 3 hold display names. FTampil1 converts stored codes
        ' to names on load, and PSaved converts them back to codes.
        GrdKar.DisplayLayout.Bands(0).Columns(1).ValueList = CboJab
        GrdKar.DisplayLayout.Bands(0).Columns(3).Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        GrdKar.DisplayLayout.Bands(0).Columns(3).ValueList = CBoPendidikan

        ErrProv.Clear()
        ' An empty OldStrNo lets the number-change check in PSaved pass for a new entry.
        OldStrNo = ""

    End Sub

    ''' <summary>
    ''' Tool indexes are fixed: 0 new, 1 save, 2 delete, 3 preview, 4 exit. Save and Delete both go
    ''' through PSaved, where an empty status means save and "D" means delete.
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                'baru
                PClear()

            Case 1
                'save
                PSaved("")
            Case 2
                'delete
                PSaved("D")
            Case 3
                'preview

                Dim myChild As New FrmSppkPrint
                Dim myparent As FrmMain

                myparent = MdiParent

                ' The preview form receives the TBoxCons text and the print right, and opens as
                ' another child of the same MDI parent.
                myChild.strcons = TBoxCons.Text
                myChild.intfprint = intPrint

                myChild.MdiParent = myparent

                myChild.Show()
            Case 4
                'exit
                Me.Close()

        End Select

    End Sub

    ''' <summary>
    ''' Returns the form to new-entry mode. It disables Save and Delete, empties the lines and
    ''' header controls, and clears the snapshots so later edits count as changes. It also shows row
    ''' selectors again and puts focus back in the number box.
    ''' </summary>
    Public Sub PClear()

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        ErrProv.Clear()

        boobaru = True
        DtSppk.Rows.Clear()

        TBoxNo.Text = ""
        DTPTgl.Value = Now
        CboDep.Text = ""
        TBoxKet.Text = ""

        OldStrNo = ""

        OldstrDep = ""
        OldstrKet = ""

        ' The date snapshot gets the current time, like DTPTgl above, so choosing today's date
        ' again does not count as a change.
        OldDttgl = Now
        GrdKar.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True

        TBoxNo.Focus()

    End Sub

    ''' <summary>
    ''' Loads transaction strtrno of branch strgbra into the form and returns True if a header row
    ''' was found. Nothing is cleared when the number is missing; TBoxNo_Keyup runs PClear in that
    ''' case. The function has no declared return type, so the Boolean comes back as an Object.
    ''' </summary>
    Public Function FTampil1(ByVal strtrno As String)


        Dim intno, inti As Integer
        Dim isifound As Boolean

        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False

        Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

        Dim strjab, strpes, strqty, strpend, strKetLine, strdep, strket As String
        Dim vkode, vnama As String
        Dim intline, intqty, intupd, intnew As Integer
        Dim inqrow, dsrow1 As DataRow
        ' OldStrdst is reset first so a failed lookup does not keep the lock state of the previous
        ' transaction.
        mySQL = "select distinct `trdate`,`cd_dep`,`remarks`,`dst` from `trhsppkfa` where `trno`=@trno and `branch`=@branch"
        OldStrdst = ""
        isifound = False

        Try

            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            Dim mytrhreader As MySqlDataReader
            mytrhreader = myCommand.ExecuteReader()


            ' Each matching header row overwrites the snapshots and controls, so if several rows
            ' match, the last one read wins.
            Do While mytrhreader.Read()
                isifound = True
                boobaru = False
                OldStrdst = "006"
                OldStrNo = strtrno
                ' A null trdate falls back to the current time.
                OldDttgl = IIf(IsDBNull(mytrhreader.GetDateTime("trdate")), Now, mytrhreader.GetDateTime("trdate"))
                OldstrDep = IIf(IsDBNull(mytrhreader.Item("cd_dep")), "", mytrhreader.Item("cd_dep"))
                OldstrKet = IIf(IsDBNull(mytrhreader.Item("remarks")), "", mytrhreader.Item("remarks"))

                DTPTgl.Value = OldDttgl
                TBoxKet.Text = OldstrKet

                ' The stored department code is turned back into its name by scanning DtDep. An
                ' unknown or empty code leaves the combo text as it was.
                If OldstrDep.Trim <> "" Then
                    For Each dsrow1 In DtDep.Rows
                        If dsrow1(1).ToString.Trim = OldstrDep.Trim Then
                            CboDep.Text = dsrow1(0)
                            GoTo keluar1
                        End If
                    Next
                End If
keluar1:
                ' OldStrdst ends as the stored dst value, or an empty string when dst is null.
                ' Only the value "006" blocks edit and delete.
                OldStrdst = IIf(IsDBNull(mytrhreader.Item("dst")), "", mytrhreader.Item("dst"))
            Loop
            mytrhreader.Close()

            ' cari detailnya

            If isifound = True Then
                ' Lines are read only when a header exists, reusing the open connection now that
                ' the header reader is closed.
                mySQL = "select distinct `trno`,`cd_jab`,`pangkat`,`cd_pendidikan`,`jlh`,`remarks`,`line` from `trdsppkfa` where `trno`=@trno and `branch`=@branch"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@trno", strtrno)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dim mytrdreader As MySqlDataReader
                mytrdreader = myCommand.ExecuteReader()

                ' Grid lines from any earlier transaction are dropped before refilling.
                DtSppk.Rows.Clear()

                Do While mytrdreader.Read()

                    strjab = IIf(IsDBNull(mytrdreader.Item("cd_jab")), "", mytrdreader.Item("cd_jab"))
                    strpes = IIf(IsDBNull(mytrdreader.Item("pangkat")), "", mytrdreader.Item("pangkat"))
                    strpend = IIf(IsDBNull(mytrdreader.Item("cd_pendidikan")), "", mytrdreader.Item("cd_pendidikan"))
                    ' A null jlh becomes 0. Such lines are shown, but PSaved writes only
                    ' quantities above zero.
                    intqty = If(IsDBNull(mytrdreader.Item("jlh")), 0, mytrdreader.GetInt32("jlh"))

                    strKetLine = IIf(IsDBNull(mytrdreader.Item("remarks")), "", mytrdreader.Item("remarks"))

                    intline = IIf(IsDBNull(mytrdreader.GetInt16("line")), 0, mytrdreader.GetInt16("line"))

                    ' inti numbers the displayed rows 1, 2, 3 in read order. The stored line
                    ' number goes separately into column 6 for later updates and deletes.
                    inti = inti + 1
                    inqrow = DtSppk.NewRow
                    inqrow(0) = inti


                    ' Codes are mapped to names for cells 1 and 3. A code missing from the lookup
                    ' leaves that cell empty.
                    If strjab.Trim <> "" Then
                        For Each dsrow1 In DtJab.Rows
                            If dsrow1(1).ToString.Trim = strjab.Trim Then
                                inqrow(1) = dsrow1(0)
                                GoTo keluar3
                            End If
                        Next
                    End If
keluar3:
                    If strpend.Trim <> "" Then
                        For Each dsrow1 In DtPend.Rows
                            If dsrow1(1).ToString.Trim = strpend.Trim Then
                                inqrow(3) = dsrow1(0)
                                GoTo keluar2
                            End If
                        Next
                    End If
keluar2:
                    inqrow(4) = intqty
                    inqrow(5) = strKetLine
                    inqrow(6) = intline
                    ' Column 8 = 0 marks a row that already exists in the database. PSaved
                    ' therefore updates it rather than inserting it, and a grid delete removes it
                    ' from the table.
                    inqrow(8) = 0 ' detail = 0
                    DtSppk.Rows.Add(inqrow)
                Loop
            End If


        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' The connection closes and the tool states are set even when a query failed. A failure
        ' after the header was read still leaves isifound True.
        mycn.Close()
        ' For a stored transaction, Delete and row selectors are offered only when dst is not
        ' "006" and the user has delete rights; otherwise row selectors are hidden.
        If isifound = True Then
            'jika buka transaksi lama maka 
            If OldStrdst <> "006" And intDelete = 1 Then
                TBarM.Tools(2).SharedProps.Enabled = True
                GrdKar.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
            Else
                GrdKar.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
            End If

        End If
        Dim bulan As UltraGridRow
        Dim introw As Integer
        ' Rows at odd positions get a Thistle-to-White background. With four rows, rows 1 and 3
        ' are shaded.
        For Each bulan In GrdKar.Rows
            introw = introw + 1
            If introw Mod 2 = 1 Then
                bulan.CellAppearance.BackColor = Color.Thistle
                bulan.CellAppearance.BackColor2 = Color.White
                bulan.CellAppearance.BackGradientStyle = GradientStyle.Default

            End If
        Next

        Cursor = Cursors.Default

        Return isifound

    End Function
    ''' <summary>
    ''' For the "trno" key, opens the browse dialog modally and returns the number chosen there,
    ''' read back from the shared mybrw1 variable. If nothing is chosen, or any other key is passed,
    ''' myvar2 comes back unchanged. The shared browse variables are cleared first so an earlier
    ''' choice cannot be returned.
    ''' </summary>
    Public Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""

        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim mystr As String = ""
        Dim dsbrw As New DataSet

        Select Case LCase(myvar1)
            Case "trno"
                Dim myChild As New FrmBrowse1

                myChild.strtransaksi = "sppk"
                myChild.ShowDialog()

                If Not mybrw1 = "" Then
                    myvar2 = mybrw1
                End If
        End Select

        Return myvar2
    End Function

    ''' <summary>
    ''' Validates the form and writes it in one transaction. strstat "D" deletes the header; any
    ''' other value inserts or updates the header and the lines. Validation errors are shown through
    ''' ErrProv or message boxes and stop before any database work; on success the form is cleared.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Cursor = Cursors.WaitCursor
        Dim dsrow1 As DataRow
        Dim isErr As Boolean = False
        ' UpdateData commits the cell being edited into DtSppk so the checks and the loop below
        ' see the last keystrokes.
        GrdKar.UpdateData()

        Dim NorneMexTra1 As New ObteNiaTra

        If CboDep.Text.Trim = "" Then
            ErrProv.SetError(CboDep, "Departemen tidak boleh kosong")
            isErr = True
        End If

        ' A stored transaction cannot be renumbered: the typed number must match the number it was
        ' loaded with.
        If boobaru = False And Not TBoxNo.Text.Trim = OldStrNo.Trim Then
            ErrProv.SetError(TBoxNo, "NO. SPPK tidak boleh diganti")
            isErr = True
        End If

        If Not strstat = "D" Then
            ' Saving needs at least one line whose quantity in cell 4 is above zero. Lines with
            ' quantities 0 and 0 are refused, while 0 and 2 pass.
            If GrdKar.Rows.Count <= 0 Then
                MessageBox.Show("Tidak ada data yang diinput")
                isErr = True
            Else
                Dim isok As Boolean = True
                For i As Integer = 0 To GrdKar.Rows.Count - 1
                    If GrdKar.Rows(i).Cells(4).Value > 0 Then
                        isok = False
                        Exit For
                    End If
                Next
                If isok Then
                    MessageBox.Show("Tidak ada data yang dinput")
                    isErr = True
                End If
            End If
        End If
        If isErr = True Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        mySQL = ""
        Dim intno As Integer
        ' The date is sent as yyyyMMdd text, so only the day reaches the database.
        Dim strtgl As String = DTPTgl.Value.ToString("yyyyMMdd")

        Dim strdep As String = ""

        ' The department name in the combo is turned back into its code. A name not found in DtDep
        ' leaves strdep empty.
        For Each dsrow1 In DtDep.Rows
            If dsrow1(0).ToString.Trim = CboDep.Text.Trim Then
                strdep = dsrow1(1)
                GoTo Keluar3
            End If
        Next
Keluar3:
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' A new transaction takes its number from F_Generate for this branch and form code; 0
        ' means no running number is set up, and the save stops. A stored one reuses the typed
        ' number, which the earlier check keeps equal to the loaded number.
        If boobaru = True Then
            intno = NorneMexTra1.F_Generate(strgbra, strformcode)
            If intno = 0 Then
                MessageBox.Show("Master Running Number belum dikonfiguransi")
                Cursor = Cursors.Default
                Exit Sub
            End If
        Else
            intno = Integer.Parse(TBoxNo.Text)
        End If
        Dim strjab, strpes, strpend, strqty, strketLine As String
        Dim intline, intqty, intupd, intnew As Short
        Dim myCommand As MySqlCommand
        ' Statements run one by one inside a single transaction. An error partway through rolls
        ' back the earlier inserts and updates.
        Dim mytrans As MySqlTransaction = Nothing
        Try
            mycn.Open()
            mytrans = mycn.BeginTransaction()

            mySQL = ""
            If strstat = "D" Then
                ' delete
                mySQL = "DELETE FROM trhsppkfa WHERE `branch`=@branch AND `trno`=@trno"
                ' Deletion runs a single statement against the header table, matched by branch and
                ' number.
                myCommand = New MySqlCommand(mySQL, mycn, mytrans)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(intno))
                myCommand.ExecuteNonQuery()

            Else

                mySQL = ""
                If boobaru = True Then
                    ' A new header inserts every field at once.
                    mySQL = "INSERT INTO `trhsppkfa`(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`cd_dep`,`Remarks`)"
                    mySQL = mySQL & " VALUES(@user,@grp,@branch,@trno,@trdate,@cd_dep,@remarks)"
                Else

                    ' For a stored header, only fields that changed join the SET list. Changing
                    ' the date and remarks but not the department gives UPDATE `trhsppkfa` SET
                    ' `user_update`=@user,`grpu`=@grp,`trdate`=@trdate,`remarks`=@remarks WHERE
                    ' `branch`=@branch AND `trno`=@trno. With nothing changed, mySQL stays empty
                    ' and no header statement runs. The date test compares only the day.
                    If Not DTPTgl.Value.ToString("yyyyMMdd") = OldDttgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If
                    If Not strdep = OldstrDep Then
                        If mySQL.Trim = "" Then
                            mySQL = "`cd_dep`=@cd_dep"
                        Else
                            mySQL = mySQL & ",`cd_dep`=@cd_dep"
                        End If
                    End If

                    If Not TBoxKet.Text = OldstrKet Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If


                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@user,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhsppkfa` SET " & mySQL
                        mySQL = mySQL & " WHERE `branch`=@branch AND `trno`=@trno"

                    End If
                End If

                ' The same seven parameters serve both the INSERT and the UPDATE text.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn, mytrans)
                    myCommand.Parameters.AddWithValue("@user", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(intno))
                    myCommand.Parameters.AddWithValue("@trdate", strtgl)
                    myCommand.Parameters.AddWithValue("@cd_dep", strdep)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.ExecuteNonQuery()
                End If

                Dim myrowpr As UltraGridRow
                ' Cell layout used here: 1 jabatan name, 2 pangkat, 3 pendidikan name, 4 quantity,
                ' 5 line remarks, 6 stored line number, 7 update flag, 8 new flag.
                For Each myrowpr In GrdKar.Rows
                    strjab = myrowpr.Cells(1).Text
                    strpes = myrowpr.Cells(2).Text
                    strpend = myrowpr.Cells(3).Text
                    intqty = myrowpr.Cells(4).Value
                    strqty = myrowpr.Cells(5).Text
                    intnew = myrowpr.Cells(8).Value
                    intupd = myrowpr.Cells(7).Value
                    intline = myrowpr.Cells(6).Value


                    ' Names from the drop-down cells are mapped back to codes. Text not found in
                    ' the lookup is written exactly as typed.
                    If strjab.Trim <> "" Then
                        For Each dsrow1 In DtJab.Rows
                            If dsrow1(0).ToString.Trim = strjab.Trim Then
                                strjab = dsrow1(1)
                                GoTo keluar2
                            End If
                        Next
                    End If
keluar2:
                    If strpend.Trim <> "" Then
                        For Each dsrow1 In DtPend.Rows
                            If dsrow1(0).ToString.Trim = strpend.Trim Then
                                strpend = dsrow1(1)
                                GoTo keluar4
                            End If
                        Next
                    End If
keluar4:
                    ' An empty pangkat is stored as "0".
                    If strpes = "" Then
                        strpes = "0"
                    End If
                    ' Lines with a quantity of zero or less are neither inserted nor updated, so
                    ' lowering a stored line to 0 leaves its row in the table as it was.
                    If intqty > 0 Then


                        mySQL = ""
                        ' Rows with the new flag (8 = 1) are inserted. Stored rows are updated by
                        ' line number only if CellChange set the update flag (7 = 1); untouched
                        ' stored rows send nothing.
                        If intnew = 1 Then
                            mySQL = "INSERT INTO `trdsppkfa`(`user_edit`,`grpe`,`branch`,`trno`,`cd_jab`,`pangkat`,`cd_pendidikan`,`jlh`,`remarks`)"
                            mySQL = mySQL & " VALUES(@user,@grp,@branch,@trno,@cd_jab,@pangkat,@cd_pendidikan,@jlh,@remarks)"
                        ElseIf intupd = 1 Then   ' update
                            mySQL = "`user_update`=@user,`grpu`=@grp,`cd_jab`=@cd_jab,`pangkat`=@pangkat,`cd_pendidikan`=@cd_pendidikan,`jlh`=@jlh,`remarks`=@remarks"
                            mySQL = "UPDATE `trdsppkfa` SET " & mySQL
                            mySQL = mySQL & " WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                        End If
                        If Not mySQL = "" Then
                            myCommand = New MySqlCommand(mySQL, mycn, mytrans)
                            myCommand.Parameters.AddWithValue("@user", strusr)
                            myCommand.Parameters.AddWithValue("@grp", strgrp)
                            myCommand.Parameters.AddWithValue("@branch", strgbra)
                            myCommand.Parameters.AddWithValue("@trno", CStr(intno))
                            myCommand.Parameters.AddWithValue("@cd_jab", strjab)
                            myCommand.Parameters.AddWithValue("@pangkat", strpes)
                            myCommand.Parameters.AddWithValue("@cd_pendidikan", strpend)
                            myCommand.Parameters.AddWithValue("@jlh", CStr(intqty))
                            myCommand.Parameters.AddWithValue("@remarks", strqty)
                            myCommand.Parameters.AddWithValue("@line", CStr(intline))
                            myCommand.ExecuteNonQuery()
                        End If
                    End If

                Next
            End If

            ' Commit happens only after every statement succeeded. The message joins the form code
            ' text and the number, so code text ABC with number 15 shows ABC.15.
            mytrans.Commit()
            Dim strtrno As String = ""
            If strstat = "D" Then
                ' delete
                MessageBox.Show(TBoxCons.Text.Trim & "." & intno & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intno & " telah disimpan ")

            End If

        Catch myerror As Exception
            ' The rollback undoes the header and line statements already run in this call.
            If Not mytrans Is Nothing Then mytrans.Rollback()
            isErr = True
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        mycn.Close()
        Cursor = Cursors.Default
        ' PClear runs only after a success, so entries stay on the form when saving fails.
        If Not isErr Then PClear()
    End Sub

    ''' <summary>
    ''' F1 opens the browse list. Enter with a number loads it; if it is not found, the form is
    ''' cleared and the box flagged. Enter on an empty box starts a new entry and enables Save when
    ''' the user may create. Focus then moves to the date unless the lookup failed.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil1(TBoxNo.Text) = False Then
                    PClear()
                    ErrProv.SetError(TBoxNo, "No. SPPK tidak ketemu")
                    TBoxNo.Focus()
                    Exit Sub
                End If

            Else
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
            DTPTgl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Right-click opens the same browse list as F1.
    ''' </summary>
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then

            TBoxNo.Text = FBrw("trno", TBoxNo.Text)

        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the department. Any other key enables Save when the day differs from the
    ''' snapshot: for a new entry the user needs create rights; for a stored one that is not "006",
    ''' edit rights.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        With e
            Select Case .KeyCode
                Case Keys.Enter
                    CboDep.Focus()
                Case Else
                    If Not DTPTgl.Value.ToString("yyyyMMdd") = OldDttgl.ToString("yyyyMMdd") Then
                        If boobaru = True Then
                            If intCreate = 1 Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        End If
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Enables Save under the same create/edit rules whenever the department text differs from
    ''' OldstrDep.
    ''' </summary>
    Private Sub CboDep_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDep.ValueChanged
        If Not CboDep.Text = OldstrDep Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enter moves on to the remarks box. Other keys apply the Save rule, tested against the
    ''' remarks text.
    ''' </summary>
    Private Sub CboDep_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboDep.KeyUp
        With e
            Select Case .KeyCode
                Case Keys.Enter
                    TBoxKet.Focus()
                Case Else
                    If Not TBoxKet.Text = OldstrKet Then
                        If boobaru = True Then
                            If intCreate = 1 Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        End If
                    End If
            End Select
        End With
    End Sub


    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Dim nrow As DataRow
        With e
            Select Case .KeyCode
                Case Keys.Tab

                    If GrdKar.Rows.Count = 0 Then
                        nrow = DtSppk.NewRow
                        nrow(0) = 1
                        nrow(8) = 1
                        DtSppk.Rows.Add(nrow)
                        GrdKar.Refresh()
                        GrdKar.Rows(0).Activate()

                        GrdKar.ActiveRow.Cells(1).Activate()
                        If GrdKar.Rows.Count Mod 2 = 1 Then
                            GrdKar.ActiveRow.CellAppearance.BackColor = Color.Thistle
                            GrdKar.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdKar.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                        End If
                        SendKeys.Send("{F2}")
                    End If


                Case Else
                    If Not TBoxKet.Text = OldstrKet Then
                        If boobaru = True Then
                            If intCreate = 1 Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        Else
                            If intEdit = 1 And OldStrdst <> "006" Then
                                TBarM.Tools(1).SharedProps.Enabled = True
                            End If
                        End If
                    End If
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Replaces the grid's own prompt with a yes/no box naming the active row's number. Deletion is
    ''' refused without delete rights or when dst is "006". Rows loaded from the database (flag 8 =
    ''' 0) are deleted from trdsppkfa at once, on their own connection outside any transaction; new
    ''' rows just leave the grid.
    ''' </summary>
    Private Sub GrdKar_BeforeRowsDeleted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.BeforeRowsDeletedEventArgs) Handles GrdKar.BeforeRowsDeleted
        e.DisplayPromptMsg = False
        If intDelete = 0 Or OldStrdst = "006" Then
            e.Cancel = True
            Exit Sub
        End If

        Dim dialogR As DialogResult = MessageBox.Show("Hapus baris " & GrdKar.ActiveRow.Cells(0).Value & ", Lanjut ?", "Hapus Baris?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If System.Windows.Forms.DialogResult.No = dialogR Then
            e.Cancel = True
        Else

            For Each delRow As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Rows
            If delRow.Cells(8).Value = 0 Then

                Dim strstatus2 As String
                Dim intline, inttrno2 As Integer
                Dim mycn2 As New MySqlConnection
                Dim strpr As String
                ' The stored number comes from the number box and the line number from cell 6.
                inttrno2 = Integer.Parse(TBoxNo.Text)
                intline = delRow.Cells(6).Value
                mycn2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                Try
                    mycn2.Open()
                    mySQL = "DELETE FROM trdsppkfa WHERE `branch`=@branch AND `trno`=@trno AND `line`=@line"
                    myCommand = New MySqlCommand(mySQL, mycn2)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(inttrno2))
                    myCommand.Parameters.AddWithValue("@line", CStr(intline))
                    myCommand.ExecuteNonQuery()

                Catch myerror As Exception
                    MessageBox.Show("Error Code " & myerror.Message)
                    e.Cancel = True
                End Try
                mycn2.Close()
                ' A database error cancels the grid deletion and stops processing of the remaining
                ' selected rows.
                If e.Cancel Then Exit For

            End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' A changed cell on a new row (flag 8 = 1) only enables Save. On a stored row it also sets
    ''' update flag 7 = 1, so PSaved issues an UPDATE for that line. Both cases need dst other than
    ''' "006" plus create or edit rights.
    ''' </summary>
    Private Sub GrdKar_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdKar.CellChange

        If e.Cell.DataChanged = True Then
            If GrdKar.ActiveRow.Cells(8).Value = 1 Then
                If intCreate = 1 And OldStrdst <> "006" Then
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If

            Else
                If intEdit = 1 And OldStrdst <> "006" Then

                    GrdKar.ActiveRow.Cells(7).Value = 1
                    TBarM.Tools(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub
    Private Sub GrdKar_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdKar.KeyUp
        If e.KeyData = Keys.Delete Or e.KeyData = Keys.Back Or IsNothing(GrdKar.ActiveCell) Then

            If IsNothing(GrdKar.ActiveCell) = True And GrdKar.Rows.Count = 0 Then
                Dim nrow As DataRow
                nrow = DtSppk.NewRow
                nrow(0) = 1
                nrow(8) = 1
                DtSppk.Rows.Add(nrow)
                GrdKar.Refresh()
                GrdKar.Rows(DtSppk.Rows.Count - 1).Activate()
                GrdKar.ActiveRow.Cells(1).Activate()
                SendKeys.Send("{F2}")
                Exit Sub
            End If
        Else

            Select Case e.KeyCode

                Case Keys.Enter, Keys.Right

                    Select Case GrdKar.ActiveCell.Column.ToString.ToLower

                        Case "no"
                            GrdKar.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")
                        Case "jabatan"
                            GrdKar.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")

                        Case "pangkat"
                            GrdKar.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")

                        Case "pendidikan"
                            GrdKar.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")
                        Case "jumlah"
                            GrdKar.ActiveRow.Cells(5).Activate()
                            SendKeys.Send("{F2}")


                        ' From the keterangan column, Enter passes through cell 6 and then goes to
                        ' the next row's jabatan cell, or appends a row when already on the last
                        ' one.
                        Case "keterangan"
                            GrdKar.ActiveRow.Cells(6).Activate()
                            SendKeys.Send("{F2}")

                            Dim intColIdx = GrdKar.ActiveCell.Column.Index
                            If GrdKar.ActiveRow.Index < GrdKar.Rows.Count - 1 Then

                                GrdKar.Rows(GrdKar.ActiveRow.Index + 1).Activate()
                                GrdKar.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")

                            ElseIf GrdKar.ActiveRow.Index = GrdKar.Rows.Count - 1 Then
                                'tambahin baris baru
                                Dim nrow As DataRow
                                nrow = DtSppk.NewRow
                                ' A new row is numbered one past the active row, so after row 3
                                ' comes 4. Flag 8 = 1 marks it for INSERT.
                                nrow(0) = GrdKar.ActiveRow.Cells(0).Value + 1
                                nrow(8) = 1
                                DtSppk.Rows.Add(nrow)
                                GrdKar.Refresh()
                                GrdKar.Rows(DtSppk.Rows.Count - 1).Activate()
                                ' The shading test uses the row count after adding, so the
                                ' appended row is shaded when it lands at an odd position.
                                If GrdKar.Rows.Count Mod 2 = 1 Then
                                    GrdKar.ActiveRow.CellAppearance.BackColor = Color.Thistle
                                    GrdKar.ActiveRow.CellAppearance.BackColor2 = Color.White
                                    GrdKar.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                                End If

                                GrdKar.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")
                                SendKeys.Send("{F2}")

                            End If

                    End Select

                ' Down on the last row appends a row and keeps the same column; on other rows it
                ' moves down one row.
                Case Keys.Down
                    Dim intColidx = GrdKar.ActiveCell.Column.Index
                    If GrdKar.ActiveRow.Index = GrdKar.Rows.Count - 1 Then
                        Dim nrow As DataRow
                        nrow = DtSppk.NewRow
                        nrow(0) = GrdKar.ActiveRow.Cells(0).Value + 1
                        nrow(8) = 1
                        DtSppk.Rows.Add(nrow)
                        GrdKar.Refresh()
                        GrdKar.Rows(DtSppk.Rows.Count - 1).Activate()
                        GrdKar.ActiveRow.Cells(intColidx).Activate()
                        If GrdKar.Rows.Count Mod 2 = 1 Then
                            GrdKar.ActiveRow.CellAppearance.BackColor = Color.Thistle
                            GrdKar.ActiveRow.CellAppearance.BackColor2 = Color.White
                            GrdKar.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
                        End If
                        SendKeys.Send("{F2}")
                    ElseIf GrdKar.ActiveRow.Index < GrdKar.Rows.Count - 1 Then
                        GrdKar.Rows(GrdKar.ActiveRow.Index + 1).Activate()
                        GrdKar.ActiveRow.Cells(intColidx).Activate()
                        SendKeys.Send("{F2}")

                    End If

                ' Up does nothing on the first row.
                Case Keys.Up

                    Dim intColidx = GrdKar.ActiveCell.Column.Index

                    If GrdKar.ActiveRow.Index > 0 Then
                        GrdKar.Rows(GrdKar.ActiveRow.Index - 1).Activate()
                        GrdKar.ActiveRow.Cells(intColidx).Activate()

                        SendKeys.Send("{F2}")

                    End If


                Case Keys.Left

                    Select Case GrdKar.ActiveCell.Column.ToString.ToLower

                        ' Left from the No column goes to the previous row's jabatan cell. From
                        ' the other columns it moves one column left.
                        Case "no"

                            If GrdKar.ActiveRow.Index > 0 Then
                                GrdKar.Rows(GrdKar.ActiveRow.Index - 1).Activate()
                                GrdKar.ActiveRow.Cells(1).Activate()
                                SendKeys.Send("{F2}")

                            End If

                        Case "jabatan"
                            GrdKar.ActiveRow.Cells(0).Activate()
                            SendKeys.Send("{F2}")

                        Case "pangkat"
                            GrdKar.ActiveRow.Cells(1).Activate()
                            SendKeys.Send("{F2}")

                        Case "pendidikan"
                            GrdKar.ActiveRow.Cells(2).Activate()
                            SendKeys.Send("{F2}")

                        Case "jumlah"
                            GrdKar.ActiveRow.Cells(3).Activate()
                            SendKeys.Send("{F2}")

                        Case "keterangan"
                            GrdKar.ActiveRow.Cells(4).Activate()
                            SendKeys.Send("{F2}")


                    End Select

            End Select
        End If
    End Sub

    Private Sub GrdKar_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdKar.MouseClick
        If GrdKar.Rows.Count = 0 Then

            Dim nrow As DataRow
            nrow = DtSppk.NewRow
            nrow(0) = 1
            nrow(8) = 1
            DtSppk.Rows.Add(nrow)
            GrdKar.Refresh()
            GrdKar.Rows(0).Activate()

            GrdKar.ActiveRow.Cells(1).Activate()
            If GrdKar.Rows.Count Mod 2 = 1 Then
                GrdKar.ActiveRow.CellAppearance.BackColor = Color.Thistle
                GrdKar.ActiveRow.CellAppearance.BackColor2 = Color.White
                GrdKar.ActiveRow.CellAppearance.BackGradientStyle = GradientStyle.Default
            End If
            SendKeys.Send("{F2}")
        End If

    End Sub

End Class
