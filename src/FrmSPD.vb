' Maintains a single SPD transaction row in table trhspdfa: an employee (NIK), a destination
' branch, remarks and a from/to date range. The row is created, edited or deleted through the
' TBarM toolbar. Load fills four code/name lookup tables, FTampil1 loads an existing number and
' snapshots its values into the Old* fields, and FTampilnik fills employee details from
' apk_pribadi. The change handlers compare each input with its snapshot to enable Save. PSaved
' then inserts, updates only the changed columns, or deletes, and PClear resets everything; the
' boobaru flag and the shared mycn connection tie these steps together.
Imports MySql.Data.MySqlClient
Public Class FrmSPD
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds a new entry and False once FTampil1 has loaded a stored one.
    ''' PSaved uses it to choose between generating a number and inserting, or reusing OldStrno and
    ''' updating. The change handlers use it to choose between the create right and the edit right.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Shared connection, reassigned by Load, FTampil1 and FTampilnik. PSaved opens whatever was
    ''' assigned last, and after Load every assignment here points at StrdbPersonalia.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL As String
    Dim strpes As String
    Dim strformcode As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' The Old* values hold what FTampil1 last loaded (or what PClear reset) and are compared with
    ''' the inputs to detect edits. While OldStrdst equals "006", neither Save for an edit nor
    ''' Delete is enabled. Strdep, StrBag and StrJab are the codes of the employee shown, and PSaved
    ''' writes them as they stand.
    ''' </summary>
    Dim OldStrno, OldStrNik, OldStrBra, OldStrket, OldStrdst, Strdep, StrBag, StrJab As String
    ''' <summary>
    ''' Snapshots of the transaction date and the from/to dates. Every comparison formats them as
    ''' yyyyMMdd, so a different time of day never counts as a change.
    ''' </summary>
    Dim OldDtTgl, OldDtTgl1, OldDtTgl2 As DateTime
    ''' <summary>
    ''' Lookup tables filled once in Load. In each, column 0 holds the name and column 1 the code,
    ''' which is the order every lookup loop and CboBra rely on.
    ''' </summary>
    Dim DtDep As New DataTable
    Dim DtJab As New DataTable
    Dim DtBagian As New DataTable
    Dim DtBra As New DataTable
    ''' <summary>
    ''' Each time the form takes focus, the rights for "paspd" are requested again, Delete is turned
    ''' off and Print follows the preview/print flags; Save is left as it was.
    ''' </summary>
    Private Sub FrmSPD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "paspd")
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub
    Private Sub FrmSPD_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Puts the cursor in the number box, so Enter or F1 there is the first action.
        TBoxNo.Select()
    End Sub

    ''' <summary>
    ''' Sets up the toolbar and tooltips, fills the four lookup tables and binds CboBra to the
    ''' branch table. Branch, department and bagian come from StrdbMain; jabatan comes from
    ''' StrdbPersonalia. A failing query shows a message and leaves its table with the rows read so
    ''' far, and the form still opens.
    ''' </summary>
    Private Sub FrmSPD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim drBra As DataColumn = New DataColumn
        Dim drKode As DataColumn = New DataColumn
        Dim DKode As DataColumn = New DataColumn
        Dim DNama As DataColumn = New DataColumn
        Dim JKode As DataColumn = New DataColumn
        Dim JNama As DataColumn = New DataColumn
        Dim BKode As DataColumn = New DataColumn
        Dim BNama As DataColumn = New DataColumn

        ' F_frmrights is called before the flags intPreview and intPrint are read. Save and Delete
        ' start off; only the Enter and change handlers enable Save later.
        EMCorpuser1.F_frmrights(strgrp, "paspd")
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If

        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & _
                 "<INPUT NO. SPD> untuk panggil No. SPD yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. SPD ")
        TTips.SetToolTip(TBoxNik, "<RightMouse> OR <F1> Daftar Karyawan, Isi dengan NIK karyawan ")
        TTips.SetToolTip(TBoxNama, "Nama Karyawan ( Nama Karyawan akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TboxDep, "Nama Departemen (Nama Departemen akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TBoxJab, "Nama Bagian/Jabatan (Nama Bagian/Jabatan akan muncul otomatis jika NIK di isi)")

        ' Branch columns are added name first and code second, so CboBra shows the name in column
        ' 0 and PSaved reads the code from Cells(1). The other tables keep default column names
        ' and are only read by position.
        drKode.Caption = "Kode"
        drBra.Caption = "Nama Cabang"
        DtBra.Columns.Add(drBra)
        DtBra.Columns.Add(drKode)

        DtDep.Columns.Add(DKode)
        DtDep.Columns.Add(DNama)

        DtJab.Columns.Add(JKode)
        DtJab.Columns.Add(JNama)

        DtBagian.Columns.Add(BKode)
        DtBagian.Columns.Add(BNama)


        Dim ObteNiaTra1 As New ObteNiaTra
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)

        boobaru = True

        strformcode = "SPD"
        ' TBoxCons shows the form code for "SPD". The same text is the prefix in PSaved's messages
        ' and the value passed to the print form.
        TBoxCons.Text = ObteNiaTra1.F_formcode(strformcode)

        Dim rd As MySqlDataReader
        Dim strcd, strnm As String
        Try
            mycn.Open()
            mySQL = "select name, code from master_branch_all order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            rd = myCommand.ExecuteReader
            Do While rd.Read
                ' A null code or name becomes an empty string, so every row holds two strings. The
                ' lookups only run for non-empty codes, so a row with an empty code is never
                ' matched.
                strcd = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                strnm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                Dim drBaru As DataRow = DtBra.NewRow()
                drBaru(0) = strnm
                drBaru(1) = strcd
                DtBra.Rows.Add(drBaru)
            Loop
            rd.Close()
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            rd = myCommand.ExecuteReader
            Do While rd.Read
                strcd = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                strnm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                Dim drBaru As DataRow = DtDep.NewRow()
                drBaru(0) = strnm
                drBaru(1) = strcd
                DtDep.Rows.Add(drBaru)
            Loop
            rd.Close()
            mySQL = "select name, code from master_bagian order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            rd = myCommand.ExecuteReader
            Do While rd.Read
                strcd = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                strnm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                Dim drBaru As DataRow = DtBagian.NewRow()
                drBaru(0) = strnm
                drBaru(1) = strcd
                DtBagian.Rows.Add(drBaru)
            Loop
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        Finally
            ' Finally closes the connection even when a read fails, before mycn is replaced by the
            ' personnel connection below.
            mycn.Close()
        End Try

        ' The jabatan list is read from StrdbPersonalia, and mycn keeps this connection after
        ' Load.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            mySQL = "select name, code from master_jabatan order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            rd = myCommand.ExecuteReader
            Do While rd.Read
                strcd = IIf(IsDBNull(rd.Item("code")) = True, "", rd.Item("code"))
                strnm = IIf(IsDBNull(rd.Item("name")) = True, "", rd.Item("name"))
                Dim drBaru As DataRow = DtJab.NewRow()
                drBaru(0) = strnm
                drBaru(1) = strcd
                DtJab.Rows.Add(drBaru)
            Loop
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        Finally
            mycn.Close()
        End Try


        ' Only branches are bound to a combo. Departments, bagian and jabatan serve as
        ' code-to-name lookups for the display boxes.
        CboBra.DataSource = DtBra
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 60
        ErrProv.Clear()
        ' The snapshot starts empty and dated today, so the change handlers compare against a
        ' blank new entry.
        OldStrno = ""
        OldStrNik = ""
        OldStrBra = ""
        OldStrket = ""
        OldDtTgl = Now.Date
        OldDtTgl1 = Now.Date
        OldDtTgl2 = Now.Date

    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool index 0 clears, 1 saves, 2 deletes, 3 opens the print form and 4 closes. Save and
        ' Delete can only be clicked after other handlers enable them.
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                ' The print form gets the TBoxCons code and the print right, and opens as another
                ' child of the same MDI parent.
                Dim f As New FrmSPDPrint
                Dim f2 As FrmMain = MdiParent
                f.strcons = TBoxCons.Text
                f.intfprint = intPrint
                f.MdiParent = f2
                f.Show()
            Case 4
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Resets all inputs, snapshots and employee codes to a new entry. Setting the pickers and
    ''' CboBra can fire the change handlers, which may enable Save. Disabling Save and Delete at the
    ''' end, after boobaru is True again, undoes that.
    ''' </summary>
    Sub PClear()
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        TBoxNik.Text = ""
        TBoxNama.Text = ""
        TboxDep.Text = ""
        TBoxJab.Text = ""
        TBoxKet.Text = ""
        CboBra.Text = ""
        DtP1.Value = Now
        DtP2.Value = Now

        OldStrno = ""
        OldStrNik = ""
        OldStrBra = ""
        OldStrket = ""
        OldStrdst = ""
        OldDtTgl = Now.Date
        OldDtTgl1 = Now.Date
        OldDtTgl2 = Now.Date
        Strdep = ""
        StrBag = ""
        StrJab = ""

        boobaru = True
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxNo.Focus()
    End Sub
    ''' <summary>
    ''' Loads one stored transaction by number for the current branch strgbra and returns True
    ''' (boxed as Object) when a row was read; callers treat False as not found. It fills the inputs
    ''' and snapshots and sets boobaru False. It enables Delete only as checked at the end, and
    ''' never enables Save.
    ''' </summary>
    Function FTampil1(ByVal strtrno As String) As Object
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' The join with apk_pribadi supplies the employee name. A record whose nik has no row
        ' there for the same branch is reported as not found.
        mySQL = "select distinct a.`trdate`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`,a.`to_branch`,a.`Remarks`,a.`dt_from`,a.`dt_to`,a.`dst` from `trhspdfa` a, `apk_pribadi` b " & _
                "where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`trno`=@trno and a.`branch`=@branch"
        ' Cleared first, so a lookup that finds nothing leaves no dst from the previous record.
        OldStrdst = ""
        Dim rd As MySqlDataReader
        Dim vartampil1 As Boolean = False
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", If(strtrno, ""))
            myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
            rd = myCommand.ExecuteReader
            Do While rd.Read
                ' These are set before any control is filled. With OldStrdst at "006" and the
                ' snapshots already holding the loaded values, the change handlers fired by the
                ' assignments below cannot enable Save.
                vartampil1 = True
                boobaru = False
                OldStrdst = "006"
                OldStrno = strtrno
                OldDtTgl = IIf(IsDBNull(rd.GetDateTime("trdate")) = True, Now, rd.GetDateTime("trdate"))
                OldDtTgl1 = IIf(IsDBNull(rd.GetDateTime("dt_from")) = True, Now, rd.GetDateTime("dt_from"))
                OldDtTgl2 = IIf(IsDBNull(rd.GetDateTime("dt_to")) = True, Now, rd.GetDateTime("dt_to"))
                OldStrNik = IIf(IsDBNull(rd.Item("nik")) = True, "", rd.Item("nik"))
                OldStrBra = IIf(IsDBNull(rd.Item("to_branch")) = True, "", rd.Item("to_branch"))
                OldStrket = IIf(IsDBNull(rd.Item("remarks")) = True, "", rd.Item("remarks"))
                Strdep = IIf(IsDBNull(rd.Item("cd_dep")) = True, "", rd.Item("cd_dep"))
                StrJab = IIf(IsDBNull(rd.Item("cd_jab")) = True, "", rd.Item("cd_jab"))
                StrBag = IIf(IsDBNull(rd.Item("cd_bagian")) = True, "", rd.Item("cd_bagian"))

                DTPTgl.Value = OldDtTgl
                TBoxNik.Text = OldStrNik
                TBoxKet.Text = OldStrket
                DtP1.Value = OldDtTgl1
                DtP2.Value = OldDtTgl2
                ' The stored to_branch code is turned into its name through DtBra. With no match,
                ' CboBra keeps its current text.
                If OldStrBra.Trim <> "" Then
                    For Each row As DataRow In DtBra.Rows
                        If row(1).ToString.Trim = OldStrBra.Trim Then
                            CboBra.Text = row(0)
                            Exit For
                        End If
                    Next
                End If

                ' TboxDep is written only on a match, so an unmatched department code leaves the
                ' previous text on screen.
                If Strdep.Trim <> "" Then
                    For Each row As DataRow In DtDep.Rows
                        If row(1).ToString.Trim = Strdep.Trim Then
                            TboxDep.Text = row(0)
                            Exit For
                        End If
                    Next
                End If

                ' TBoxJab shows "bagian / jabatan". If only the jabatan code matches, the text
                ' begins with " / ", and if neither matches it is just " / ".
                Dim kata As String = ""
                If StrBag.Trim <> "" Then
                    For Each row As DataRow In DtBagian.Rows
                        If row(1).ToString.Trim = StrBag.Trim Then
                            kata = row(0)
                            Exit For
                        End If
                    Next
                End If
                kata &= " / "
                If StrJab.Trim <> "" Then
                    For Each row As DataRow In DtJab.Rows
                        If row(1).ToString.Trim = StrJab.Trim Then
                            kata &= row(0)
                            Exit For
                        End If
                    Next
                End If
                TBoxNama.Text = IIf(IsDBNull(rd.Item("namek")) = True, "", rd.Item("namek"))
                TBoxJab.Text = kata
                ' From here on, the stored dst decides whether edits and Delete are allowed.
                OldStrdst = IIf(IsDBNull(rd.Item("dst")) = True, "", rd.Item("dst"))
            Loop

            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        Finally
            mycn.Close()
        End Try

        ' Delete needs a found record, a dst other than "006" and the delete right.
        If vartampil1 = True And OldStrdst <> "006" And intDelete = 1 Then
            TBarM.Tools.Item(2).SharedProps.Enabled = True
        End If

        Me.Cursor = Cursors.Default

        Return vartampil1
    End Function
    ''' <summary>
    ''' Opens a lookup dialog and returns the chosen value, or myvar2 unchanged when nothing was
    ''' chosen. The shared mybrw* values are cleared first so a choice from an earlier dialog cannot
    ''' carry over, and mybrw1 is read back after the modal dialog closes. myvar1 is matched without
    ''' regard to case, and any other value returns myvar2 at once.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim strSQL As String = ""
        Dim dsBrowse As New DataSet
        Select Case LCase(myvar1)
            Case "trno"
                Dim F As New FrmBrowse1
                F.strtransaksi = "spd"
                F.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "nik"
                ' The value set here is passed on unchanged; this method never reads it again.
                mybrwcol1 = "2"
                Dim F As New FrmBrowse
                Dim mycn As New MySqlConnection
                mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
                ' Only rows with pelamar '1' and tgl_mskkrj on or before today are listed, with
                ' today inlined as yyyyMMdd text. The nik is selected twice so that the copy named
                ' nika stays unaltered.
                strSQL = "select distinct `nik`,`namek`,`nik` as `nika` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<='" & _
                        Now.Date.ToString("yyyyMMdd") & "' " & _
                        " order by `namek`"
                Dim da As New MySqlDataAdapter(strSQL, mycn)
                Dim dg As New DataColumn
                Dim intcol As Short
                Dim strdg As String
                ' Fill opens and closes the local connection itself. The loop then renames columns
                ' by position: nik becomes NIK, namek becomes Nama Karyawan, and nika keeps its
                ' name.
                da.Fill(dsBrowse, "MyTable")
                For Each dg In dsBrowse.Tables("MyTable").Columns
                    strdg = dg.ColumnName
                    Select Case dg.ColumnName
                        Case "nik"
                            strdg = "NIK"
                        Case "namek"
                            strdg = "Nama Karyawan"
                    End Select
                    dsBrowse.Tables("MyTable").Columns(intcol).ColumnName = strdg
                    intcol = intcol + 1
                Next
                F.DtGrid.Text = "Daftar Karyawan"
                F.DtGrid.DataSource = dsBrowse
                F.DtGrid.DataMember = "MyTable"
                F.Name = "frmBrowse"

                Dim objRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim b As Integer
                For Each objRow In F.DtGrid.Rows
                    ' Right(Space(10) + value, 10) right-aligns each NIK in ten characters:
                    ' "12345" becomes five spaces plus "12345", and a value longer than ten keeps
                    ' only its last ten. Because column 0 is altered, the match below uses the
                    ' untouched copy in column 2.
                    objRow.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) + objRow.Cells(0).Value.ToString.Trim, 10)

                    ' b is raised before the test, so the 1st, 3rd, 5th and further odd rows get
                    ' the Thistle gradient.
                    b = b + 1
                    If b Mod 2 = 1 Then
                        objRow.CellAppearance.BackColor = System.Drawing.Color.Thistle
                        objRow.CellAppearance.BackColor2 = System.Drawing.Color.GhostWhite
                        objRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.[Default]
                    End If
                Next
                F.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                F.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                F.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                F.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                F.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
                ' Activates the first row whose nika starts with the typed text, ignoring case.
                ' For example, typing "12" activates the first NIK beginning with "12" in namek
                ' order.
                If myvar2.Trim <> "" Then
                    For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In F.DtGrid.Rows
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(row.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            row.Activated = True
                            Exit For
                        End If
                    Next
                End If
                F.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
        End Select
        Return myvar2
    End Function
    ''' <summary>
    ''' Looks up an active employee by NIK and fills the name, department and bagian/jabatan text,
    ''' plus the codes Strdep, StrJab and StrBag that PSaved stores. Returns True when a row was
    ''' read. On a miss nothing is cleared, so the earlier name and department text stay on screen.
    ''' </summary>
    Function FTampilnik(ByVal strnik As String) As Boolean
        Me.Cursor = Cursors.WaitCursor

        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' Uses the same employee filter as the F1 list, so a NIK picked there also passes here.
        mySQL = "select distinct `nik`,`namek`,`cd_branch`,`cd_dep`,`cd_jab`,`cd_bagian` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<='" & _
                Now.Date.ToString("yyyyMMdd") & "'" & _
                " and `nik`=@nik"

        Dim rd As MySqlDataReader
        Dim blhasil As Boolean = False
        Dim strcdJ As String = ""
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", If(strnik, ""))
            rd = myCommand.ExecuteReader
            Do While rd.Read
                TBoxNama.Text = IIf(IsDBNull(rd.Item("namek")) = True, "", rd.Item("namek"))
                Strdep = IIf(IsDBNull(rd.Item("cd_dep")) = True, "", rd.Item("cd_dep"))
                StrJab = IIf(IsDBNull(rd.Item("cd_jab")) = True, "", rd.Item("cd_jab"))
                StrBag = IIf(IsDBNull(rd.Item("cd_bagian")) = True, "", rd.Item("cd_bagian"))
                If Strdep.Trim <> "" Then
                    For Each row As DataRow In DtDep.Rows
                        If row(1).ToString.Trim = Strdep.Trim Then
                            TboxDep.Text = row(0)
                            Exit For
                        End If
                    Next
                End If

                Dim kata As String = ""
                If StrBag.Trim <> "" Then
                    For Each row As DataRow In DtBagian.Rows
                        If row(1).ToString.Trim = StrBag.Trim Then
                            kata = row(0)
                            Exit For
                        End If
                    Next
                End If
                kata &= " / "
                If StrJab.Trim <> "" Then
                    For Each row As DataRow In DtJab.Rows
                        If row(1).ToString.Trim = StrJab.Trim Then
                            kata &= row(0)
                            Exit For
                        End If
                    Next
                End If
                TBoxJab.Text = kata


                ' Sets the box to the trimmed NIK, which is the value PSaved compares with
                ' OldStrNik.
                TBoxNik.Text = strnik.Trim
                blhasil = True
            Loop
            rd.Close()
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        Finally
            mycn.Close()
        End Try

        Me.Cursor = Cursors.Default

        Return blhasil
    End Function

    ''' <summary>
    ''' Saves (strstat "") or deletes (strstat "D") the current entry. Both required inputs are
    ''' checked first, and both errors can show at once. New entries get a number from F_Generate
    ''' and loaded ones reuse OldStrno; after the attempt PClear resets the form.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim blrecsaved As Boolean = False
        Dim EMcorptra1 As New ObteNiaTra
        Dim inttrno As Integer
        Dim strdate, strdate1, strdate2 As String


        Dim strnik, strBranch As String

        strnik = TBoxNik.Text.Trim
        If strnik = "" Then
            ErrProv.SetError(TBoxNik, "NIK tidak boleh kosong")
            blrecsaved = True
        End If

        strBranch = ""
        ' The branch code is read from the active row's code column. If there is no active row,
        ' the exception is swallowed and the empty code fails the check below.
        If CboBra.Text <> "" Then
            Try
                strBranch = CboBra.ActiveRow.Cells(1).Text
            Catch ex As Exception

            End Try
        End If
        If strBranch = "" Then
            ErrProv.SetError(CboBra, "Dinas Ke tidak boleh kosong")
            blrecsaved = True
        End If

        ' Any validation error stops the save here, before the connection is opened, and ErrProv
        ' keeps showing the errors.
        If blrecsaved = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        mySQL = ""

        ' Dates are sent as yyyyMMdd text, the same form the change comparisons use.
        strdate = DTPTgl.Value.ToString("yyyyMMdd")
        strdate1 = DtP1.Value.ToString("yyyyMMdd")
        strdate2 = DtP2.Value.ToString("yyyyMMdd")

        Try

            ' Opens mycn as left by the last F_con call, which is the StrdbPersonalia connection.
            mycn.Open()

            If boobaru = True Then
                ' A zero from F_Generate stops the save. Exit Sub inside Try still runs Finally,
                ' so the connection is closed, but PClear is skipped and the inputs stay.
                inttrno = EMcorptra1.F_Generate(strgbra, strformcode)
                If inttrno = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' For a loaded order the number comes from OldStrno, as loaded by FTampil1. A
                ' non-numeric value throws and is reported by the Catch below.
                inttrno = Integer.Parse(OldStrno)
            End If
            mySQL = ""

            ' Delete removes the row by branch and number. It is reached only through tool 2,
            ' which FTampil1 enables for a loaded record.
            If strstat = "D" Then
                mySQL = "DELETE FROM trhspdfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                myCommand.Parameters.AddWithValue("@trno", CStr(inttrno))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                ' A new entry writes every column listed, and dst is not among them.
                If boobaru = True Then
                    mySQL = "INSERT INTO trhspdfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`nik`,`cd_dep`,`cd_jab`,`cd_bagian`,`to_branch`,`Remarks`,`dt_from`,`dt_to`)"
                    mySQL += " VALUES(@usr,@grp,@branch,@trno,@trdate," & _
                               "@nik,@cd_dep,@cd_jab,@cd_bagian,@to_branch," & _
                               "@remarks,@dt_from,@dt_to)"
                Else
                    ' For an edit, only the columns that differ from the snapshot are added to the
                    ' SET list. A changed NIK also rewrites the three codes from Strdep, StrJab
                    ' and StrBag, as filled by the last FTampilnik or FTampil1.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If
                    If strnik <> OldStrNik Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nik`=@nik,`cd_dep`=@cd_dep,`cd_jab`=@cd_jab,`cd_bagian`=" & _
                                       "@cd_bagian"
                        Else
                            mySQL = mySQL & ",`nik`=@nik,`cd_dep`=@cd_dep,`cd_jab`=@cd_jab,`cd_bagian`=" & _
                                       "@cd_bagian"
                        End If
                    End If


                    If strBranch <> OldStrBra Then
                        If mySQL.Trim = "" Then
                            mySQL = "`to_branch`=@to_branch"
                        Else
                            mySQL = mySQL & ",`to_branch`=@to_branch"
                        End If
                    End If
                    If TBoxKet.Text <> OldStrket Then
                        If mySQL.Trim = "" Then
                            mySQL = "`remarks`=@remarks"
                        Else
                            mySQL = mySQL & ",`remarks`=@remarks"
                        End If
                    End If

                    If strdate1 <> OldDtTgl1.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_from`=@dt_from"
                        Else
                            mySQL = mySQL & ",`dt_from`=@dt_from"
                        End If
                    End If
                    If strdate2 <> OldDtTgl2.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`dt_to`=@dt_to"
                        Else
                            mySQL = mySQL & ",`dt_to`=@dt_to"
                        End If
                    End If
                    ' For example, with only the remarks changed the statement becomes UPDATE
                    ' `trhspdfa` SET `user_update`=@usr,`grpu`=@grp,`remarks`=@remarks WHERE
                    ' `branch`=@branch AND `trno`=@trno. With nothing changed, mySQL stays empty
                    ' and no statement runs.
                    If mySQL.Trim <> "" Then
                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                        mySQL = "UPDATE `trhspdfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    ' All thirteen parameters are bound each time, whichever statement was built.
                    myCommand.Parameters.AddWithValue("@usr", If(strusr, ""))
                    myCommand.Parameters.AddWithValue("@grp", If(strgrp, ""))
                    myCommand.Parameters.AddWithValue("@branch", If(strgbra, ""))
                    myCommand.Parameters.AddWithValue("@trno", CStr(inttrno))
                    myCommand.Parameters.AddWithValue("@trdate", strdate)
                    myCommand.Parameters.AddWithValue("@nik", strnik)
                    myCommand.Parameters.AddWithValue("@cd_dep", If(Strdep, ""))
                    myCommand.Parameters.AddWithValue("@cd_jab", If(StrJab, ""))
                    myCommand.Parameters.AddWithValue("@cd_bagian", If(StrBag, ""))
                    myCommand.Parameters.AddWithValue("@to_branch", strBranch)
                    myCommand.Parameters.AddWithValue("@remarks", TBoxKet.Text)
                    myCommand.Parameters.AddWithValue("@dt_from", strdate1)
                    myCommand.Parameters.AddWithValue("@dt_to", strdate2)
                    myCommand.ExecuteNonQuery()
                End If
            End If

            Dim strmsg As String = ""
            ' The message joins the TBoxCons prefix and the number, so number 15 gives prefix.15
            ' followed by the status. The saved message also shows when an edit had nothing to
            ' update.
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & inttrno & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & inttrno & " telah disimpan ")
            End If
        Catch myerror As Exception
            MessageBox.Show("Error code: " & myerror.Message)
        Finally
            mycn.Close()
        End Try
        Me.Cursor = Cursors.Default
        ' Runs after the Catch too, so the form is reset even when the save failed.
        PClear()

    End Sub

    ''' <summary>
    ''' F1 opens the number browser. Enter with a number loads it through FTampil1, and a number
    ''' that is not found clears the form and flags the box. Enter on an empty box keeps the new
    ''' entry and enables Save when the create right is held. In both of those cases focus moves to
    ''' the date.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim <> "" Then
                If FTampil1(TBoxNo.Text) = False Then
                    PClear()
                    ErrProv.SetError(TBoxNo, "No. SPD tidak ketemu")
                    TBoxNo.Focus()
                    Exit Sub
                End If
            Else
                If intCreate = 1 And boobaru Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
            DTPTgl.Focus()
        End If
    End Sub
    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click opens the same number browser as F1.
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the NIK; any other key repeats the date check done in DTPTgl_ValueChanged.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtTgl.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enables Save when the day differs from OldDtTgl. A new entry needs intCreate, and a loaded
    ''' one needs intEdit and a dst other than "006". Nothing here turns Save off, so changing the
    ''' date back leaves it enabled.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DTPTgl.ValueChanged
        If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtTgl.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' F1 browses employees starting from the typed NIK. Enter with a NIK fills the employee
    ''' through FTampilnik, and an unknown NIK is cleared and flagged. Enter on an empty box only
    ''' enables Save for a new entry, and PSaved then rejects the empty NIK.
    ''' </summary>
    Private Sub TBoxNik_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNik.Text.Trim <> "" Then
                If FTampilnik(TBoxNik.Text.Trim) = False Then
                    ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                    TBoxNik.Text = ""
                    TBoxNik.Focus()
                    Exit Sub
                End If
            Else
                If intCreate = 1 And boobaru Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
            CboBra.Focus()
        End If
    End Sub
    Private Sub TBoxNik_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to the remarks. Other keys compare the active row's code with OldStrBra, and
    ''' with no active row the code is empty.
    ''' </summary>
    Private Sub CboBra_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CboBra.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxKet.Focus()
            Case Else
                Dim strval As String = ""
                Try
                    strval = CboBra.ActiveRow.Cells(1).Text
                Catch ex As Exception
                End Try
                If strval <> OldStrBra Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Runs the same code comparison as CboBra_KeyUp on every value change.
    ''' </summary>
    Private Sub CboBra_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboBra.ValueChanged
        Dim strval As String = ""
        Try
            strval = CboBra.ActiveRow.Cells(1).Text
        Catch ex As Exception
        End Try
        If strval <> OldStrBra Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Remarks are compared as typed, without trimming, so adding a trailing space counts as a
    ''' change.
    ''' </summary>
    Private Sub TBoxKet_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxKet.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DtP1.Focus()
            Case Else
                If TBoxKet.Text <> OldStrket Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter copies the start date to the end date before moving on.
    ''' </summary>
    Private Sub DtP1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtP1.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                DtP2.Value = DtP1.Value
                DtP2.Focus()
            Case Else
                If DtP1.Value.ToString("yyyyMMdd") <> OldDtTgl1.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' When the start date differs from its snapshot, the end date is set to the same value, which
    ''' can in turn run DtP2_ValueChanged.
    ''' </summary>
    Private Sub DtP1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtP1.ValueChanged
        If DtP1.Value.ToString("yyyyMMdd") <> OldDtTgl1.ToString("yyyyMMdd") Then
            DtP2.Value = DtP1.Value
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If
    End Sub
    Private Sub DtP2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtP2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter goes back to the number box, closing the input cycle.
                TBoxNo.Focus()
            Case Else
                If DtP2.Value.ToString("yyyyMMdd") <> OldDtTgl2.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then
                            TBarM.Tools.Item(1).SharedProps.Enabled = True
                        End If
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Applies the same rule as the other date checks, against OldDtTgl2.
    ''' </summary>
    Private Sub DtP2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtP2.ValueChanged
        If DtP2.Value.ToString("yyyyMMdd") <> OldDtTgl2.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If intEdit = 1 And OldStrdst <> "006" Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            End If
        End If

    End Sub
End Class
