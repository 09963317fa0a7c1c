' Runs a single-record entry form for SPITK transactions stored in the trhspikfa table. Each
' transaction holds one employee (NIK), a date, a keperluan choice from four radio buttons, a
' remark and a from/to date range. Load fills three in-memory code-to-name tables once, and
' FTampil1 (load by transaction number) and FTampilnik (load by NIK) use them to turn stored
' department, bagian and jabatan codes into display text. The Old* fields hold the values as last
' loaded or reset; every edit handler compares a control against them to decide whether Save may
' be enabled, and PSaved compares them again to build an UPDATE of only the changed columns.
' boobaru chooses between a new record (number from F_Generate, INSERT) and an existing one
' (number from OldStrno, UPDATE or DELETE), and PClear resets all of this after each save or
' delete.
Imports MySql.Data.MySqlClient

Public Class FrmSPIK
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds a new, unsaved transaction; FTampil1 sets it False when a record
    ''' is found and PClear sets it back. It picks INSERT or UPDATE in PSaved, and decides whether
    ''' intCreate or intEdit gates Save in the edit handlers.
    ''' </summary>
    Dim boobaru As Boolean
    ''' <summary>
    ''' Reassigned by Load, FTampil1 and FTampilnik, and the last connection each of them builds
    ''' targets StrdbPersonalia, so PSaved writes through that database.
    ''' </summary>
    Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
    Dim mySQL, strpes, strformcode As String
    Dim myCommand As MySqlCommand
    Dim OldStrno, OldStrNik, OldStrkeperluan, OldStrket, OldStrdst, Strdep, StrBag, StrJab As String
    Dim OldDtTgl, OldDtTgl1, OldDtTgl2 As Date
    ''' <summary>
    ''' Load gives each table two unnamed columns: column 0 is the display name and column 1 is the
    ''' code that the lookups match after trimming.
    ''' </summary>
    Dim DtDep, DtJab, DtBagian As New DataTable

    ''' <summary>
    ''' Re-runs the rights lookup whenever the form gets focus and switches Delete off; Delete can
    ''' only come back on through FTampil1.
    ''' </summary>
    Private Sub FrmSPIK_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "paspithk")
        ' Tool positions follow TbarM_ToolClick: 0 New, 1 Save, 2 Delete, 3 Print, 4 Exit. Print
        ' is allowed with either the preview or the print right, read from intPreview and intPrint
        ' after F_frmrights.
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the cursor in the transaction-number box each time the form becomes active.
    ''' </summary>
    Private Sub FrmSPIK_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNo.Select()
    End Sub

    ''' <summary>
    ''' Sets up rights, tooltips, the three lookup tables and the baseline values. Save and Delete
    ''' start off because nothing has been entered or loaded yet.
    ''' </summary>
    Private Sub FrmSPIK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "paspithk")
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools.Item(3).SharedProps.Enabled = True
        Else
            TBarM.Tools.Item(3).SharedProps.Enabled = False
        End If

        TTips.SetToolTip(TBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & "<INPUT NO. SPITK> untuk panggil No. SPITK yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. SPITK ")
        TTips.SetToolTip(TBoxNik, "<RightMouse> OR <F1> Daftar Karyawan, Isi dengan NIK karyawan ")
        TTips.SetToolTip(TBoxNama, "Nama Karyawan ( Nama Karyawan akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TBoxDep, "Nama Departemen (Nama Departemen akan muncul otomatis jika NIK di isi)")
        TTips.SetToolTip(TBoxJab, "Nama Bagian/Jabatan (Nama Bagian/Jabatan akan muncul otomatis jika NIK di isi)")

        ' Columns are added by position, name first and code second, matching how every reader
        ' loop below fills nRow(0) and nRow(1).
        Dim Kolom As New DataColumn
        Dim Kolom1 As New DataColumn
        Dim Kolom2 As New DataColumn
        Dim Kolom3 As New DataColumn
        Dim Kolom4 As New DataColumn
        Dim Kolom5 As New DataColumn
        DtDep.Columns.Add(Kolom)
        DtDep.Columns.Add(Kolom1)
        DtJab.Columns.Add(Kolom2)
        DtJab.Columns.Add(Kolom3)
        DtBagian.Columns.Add(Kolom4)
        DtBagian.Columns.Add(Kolom5)

        Dim ObteNiaTra As New ObteNiaTra
        ' Departments and bagian come from StrdbMain and jabatan from StrdbPersonalia, so the
        ' connection is rebuilt between the two blocks.
        mycn = NorneMex1.F_Con(Strsvr, strusr, strpass, StrdbMain)

        boobaru = True

        ' The form code is used twice: here to fetch the prefix shown in TBoxCons, and in PSaved
        ' to draw the next running number for a new transaction.
        strformcode = "SPITK"

        TBoxCons.Text = ObteNiaTra.F_formcode(strformcode)

        Dim myreader As MySqlDataReader
        Dim strcode, strname As String
        Try
            mycn.Open()
            mySQL = "select name, code from master_department order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read = True
                ' A NULL code or name becomes an empty string. A row with an empty code can never
                ' match, because every lookup skips blank codes before it searches.
                strcode = IIf(IsDBNull(myreader("code")) = True, "", myreader("code"))
                strname = IIf(IsDBNull(myreader("name")) = True, "", myreader("name"))
                Dim nRow As DataRow = DtDep.NewRow
                nRow(0) = strname
                nRow(1) = strcode
                DtDep.Rows.Add(nRow)
            Loop
            myreader.Close()

            mySQL = "select name, code from master_bagian order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read = True
                strcode = IIf(IsDBNull(myreader("code")) = True, "", myreader("code"))
                strname = IIf(IsDBNull(myreader("name")) = True, "", myreader("name"))
                Dim nRow As DataRow = DtBagian.NewRow
                nRow(0) = strname
                nRow(1) = strcode
                DtBagian.Rows.Add(nRow)
            Loop
            myreader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        ' Close sits outside the Try, so the connection is closed whether or not the query failed.
        mycn.Close()


        mycn = NorneMex1.F_Con(Strsvr, strusr, strpass, StrdbPersonalia)
        Try
            mycn.Open()
            mySQL = "select name, code from master_jabatan order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read = True
                strcode = IIf(IsDBNull(myreader("code")) = True, "", myreader("code"))
                strname = IIf(IsDBNull(myreader("name")) = True, "", myreader("name"))
                Dim nRow As DataRow = DtJab.NewRow
                nRow(0) = strname
                nRow(1) = strcode
                DtJab.Rows.Add(nRow)
            Loop
            myreader.Close()

        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        mycn.Close()

        ErrProv.Clear()

        ' Baseline for a new transaction: keperluan "1" matches RBtn1, which PClear checks by
        ' default, and the dates are compared later by day only.
        OldStrno = ""
        OldStrNik = ""
        OldStrkeperluan = "1"
        OldStrket = ""
        OldDtTgl = Now.Date
        OldDtTgl1 = Now.Date
        OldDtTgl2 = Now.Date

    End Sub

    ''' <summary>
    ''' Dispatches by the tool's position in TBarM; the same positions are used wherever the form
    ''' enables or disables Save (1), Delete (2) and Print (3).
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        Dim FPrint As FrmSPIKPrint
        Dim FrmMain As FrmMain
        Select Case e.Tool.Index
            Case 0 '---NEW---
                PClear()
            Case 1 '---SAVE---
                PSaved("")
            Case 2 '---DELETE---
                PSaved("D")
            Case 3 '---PRINT---
                ' Print works from TBoxCons and the print right only; it does not depend on a
                ' record being loaded or saved.
                FPrint = New FrmSPIKPrint
                FrmMain = Me.MdiParent
                FPrint.strcons = TBoxCons.Text
                FPrint.intfprint = intPrint
                FPrint.MdiParent = FrmMain
                FPrint.Show()
            Case 4 '---EXIT---
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Returns the form to the empty new-transaction state. It is called by New, at the end of
    ''' PSaved, and when a number lookup fails.
    ''' </summary>
    Sub PClear()
        RBtn1.Checked = True
        TBoxNo.Text = ""
        DTPTgl.Value = Now
        TBoxNik.Text = ""
        TBoxNama.Text = ""
        TBoxDep.Text = ""
        TBoxJab.Text = ""
        TBoxKet.Text = ""
        DtP1.Value = Now
        DtP2.Value = Now
        OldStrno = ""
        OldStrNik = ""
        OldStrkeperluan = "1"
        OldStrket = ""
        OldStrdst = ""
        OldDtTgl = Now.Date
        OldDtTgl1 = Now.Date
        OldDtTgl2 = Now.Date
        Strdep = ""
        StrBag = ""
        StrJab = ""
        boobaru = True
        ' This comes after the control resets on purpose. Setting DTPTgl, DtP1 and DtP2 above
        ' fires their ValueChanged handlers, which compare against Old* values not yet reset and
        ' can turn Save on.
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ErrProv.Clear()
        TBoxNo.Focus()
    End Sub

    ''' <summary>
    ''' Loads transaction strtrno of branch strgbra into the form and returns True if at least one
    ''' row was found. The function has no declared type, so the result is an Object that callers
    ''' compare with False.
    ''' </summary>
    Function FTampil1(ByVal strtrno As String)
        TBarM.Tools.Item(1).SharedProps.Enabled = False
        TBarM.Tools.Item(2).SharedProps.Enabled = False
        ' All four buttons are cleared first. A stored keperluan outside "1" to "4" therefore
        ' leaves none checked, and PSaved would then save it as an empty string.
        RBtn1.Checked = False
        RBtn2.Checked = False
        RBtn3.Checked = False
        RBtn4.Checked = False
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_Con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' Joins apk_pribadi on branch and NIK to get the employee name, so a transaction whose NIK
        ' has no employee row in the same branch is reported as not found.
        mySQL = "select distinct a.`trdate`,a.`nik`,b.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_bagian`" & _
            ",a.`keperluan`,a.`Remarks`,a.`dt_from`,a.`dt_to`,a.`dst` from `trhspikfa` a, `apk_pribadi` b" & _
            " where a.`branch`=b.`branch` and a.`nik`=b.`nik` and a.`trno`=@trno" & _
            " and a.`branch`=@branch"
        OldStrdst = ""
        Dim mfound As Boolean = False
        Dim myreader As MySqlDataReader
        Dim myrow As DataRow
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            myreader = myCommand.ExecuteReader
            ' If several rows come back, each one overwrites the form, so the last row read wins.
            Do While myreader.Read = True
                mfound = True
                boobaru = False
                ' OldStrdst is set to "006" before the row is read and replaced by the stored dst
                ' only at the end of the row. If reading throws in between, it stays "006", which
                ' keeps Delete and editing switched off.
                OldStrdst = "006"
                OldStrno = strtrno
                OldDtTgl = IIf(IsDBNull(myreader.GetDateTime("trdate")) = True, Now, myreader.GetDateTime("trdate"))
                OldDtTgl1 = IIf(IsDBNull(myreader.GetDateTime("dt_from")) = True, Now, myreader.GetDateTime("dt_from"))
                OldDtTgl2 = IIf(IsDBNull(myreader.GetDateTime("dt_to")) = True, Now, myreader.GetDateTime("dt_to"))
                OldStrNik = IIf(IsDBNull(myreader("nik")) = True, "", myreader("nik"))
                OldStrkeperluan = IIf(IsDBNull(myreader("keperluan")) = True, "", myreader("keperluan"))
                OldStrket = IIf(IsDBNull(myreader("remarks")) = True, "", myreader("remarks"))
                Strdep = IIf(IsDBNull(myreader("cd_dep")) = True, "", myreader("cd_dep"))
                StrBag = IIf(IsDBNull(myreader("cd_bagian")) = True, "", myreader("cd_bagian"))
                StrJab = IIf(IsDBNull(myreader("cd_jab")) = True, "", myreader("cd_jab"))

                Select Case OldStrkeperluan
                    Case "1"
                        RBtn1.Checked = True
                    Case "2"
                        RBtn2.Checked = True
                    Case "3"
                        RBtn3.Checked = True
                    Case "4"
                        RBtn4.Checked = True
                End Select

                ' The Old* values were assigned above, before these controls. The ValueChanged
                ' handlers fired here therefore compare equal, leave Save off, and DtP1 does not
                ' overwrite DtP2.
                DTPTgl.Value = OldDtTgl
                TBoxNik.Text = OldStrNik
                TBoxKet.Text = OldStrket
                DtP1.Value = OldDtTgl1
                DtP2.Value = OldDtTgl2

                ' TBoxDep is written only when a code matches, so a code missing from DtDep leaves
                ' the earlier text in the box.
                If Strdep.Trim <> "" Then
                    For Each myrow In DtDep.Rows
                        If myrow(1).ToString.Trim = Strdep.Trim Then
                            TBoxDep.Text = myrow(0)
                            Exit For
                        End If
                    Next
                End If
                ' Builds "bagian / jabatan". For example, bagian found as "Produksi" and jabatan
                ' found as "Operator" give "Produksi / Operator"; if neither is found, the box
                ' shows " / ".
                Dim sjab As String
                sjab = ""
                If StrBag.Trim <> "" Then
                    For Each myrow In DtBagian.Rows
                        If myrow(1).ToString.Trim = StrBag.Trim Then
                            sjab = myrow(0)
                            Exit For
                        End If
                    Next
                End If
                sjab = sjab & " / "
                If StrJab.Trim <> "" Then
                    For Each myrow In DtJab.Rows
                        If myrow(1).ToString.Trim = StrJab.Trim Then
                            sjab = sjab & myrow(0)
                            Exit For
                        End If
                    Next
                End If

                TBoxNama.Text = IIf(IsDBNull(myreader("namek")) = True, "", myreader("namek"))
                TBoxJab.Text = sjab

                OldStrdst = IIf(IsDBNull(myreader("dst")) = True, "", myreader("dst"))

            Loop
            myreader.Close()
        Catch MyErr As Exception
            MessageBox.Show("Error code: " & MyErr.Message)
        End Try
        mycn.Close()
        If mfound = True Then
            ' Delete is offered only for a found record whose dst is not "006", and only to users
            ' with the delete right.
            If OldStrdst <> "006" And intDelete = 1 Then
                TBarM.Tools.Item(2).SharedProps.Enabled = True
            End If
        End If
        Me.Cursor = Cursors.Default
        Return mfound
    End Function

    ''' <summary>
    ''' Opens a modal browse list and returns the chosen value, or myvar2 unchanged when nothing is
    ''' picked. The choice comes back through the shared mybrw1, which is cleared first so a value
    ''' from an earlier browse is not taken as a new choice.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""
        Dim Ds As DataSet
        Dim Cmd As String
        Cmd = ""
        Ds = New DataSet
        ' The key is compared in lower case, so "TRNO" and "trno" both open the transaction list.
        ' Any other key skips both cases and returns myvar2 as passed.
        Select Case LCase(myvar1)
            Case "trno"
                Dim mySp As New FrmBrowse1
                mySp.strtransaksi = "spitk"
                mySp.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If
            Case "nik"
                mybrwcol1 = "2"
                Dim X As Integer
                Dim TRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim frmchild As FrmBrowse
                Dim mycn As New MySql.Data.MySqlClient.MySqlConnection
                mycn = NorneMex1.F_Con(Strsvr, strusr, strpass, StrdbPersonalia)
                frmchild = New FrmBrowse
                ' Lists only rows with pelamar '1' whose tgl_mskkrj is on or before today, the
                ' same filter FTampilnik uses. nik is selected twice so an unpadded copy survives
                ' the padding below.
                Cmd = "select distinct `nik`,`namek`,`nik` as `nika` from `apk_pribadi` " & _
                    " where `pelamar`='1' and `tgl_mskkrj`<='" & Now.Date.ToString("yyyyMMdd") & _
                    "' " & _
                    " order by `namek`"
                Dim Da As MySqlDataAdapter
                Dim Dc As DataColumn
                Dim ColHead As String
                Dc = New DataColumn
                Da = New MySqlDataAdapter(Cmd, mycn)
                Da.Fill(Ds, "MyTable")
                ' iCol starts at 0 and advances with the loop, so each column is renamed by its
                ' own position: nik becomes "NIK", namek becomes "Nama Karyawan", and nika keeps
                ' its name.
                Dim iCol As Int16
                For Each Dc In Ds.Tables("MyTable").Columns
                    ColHead = Dc.ColumnName
                    Select Case Dc.ColumnName
                        Case "nik"
                            ColHead = "NIK"
                        Case "namek"
                            ColHead = "Nama Karyawan"
                    End Select
                    Ds.Tables("MyTable").Columns.Item(iCol).ColumnName = ColHead
                    iCol += 1
                Next
                frmchild.DtGrid.Text = "Daftar Karyawan"
                frmchild.DtGrid.DataSource = Ds
                frmchild.DtGrid.DataMember = "MyTable"
                frmchild.Name = "frmBrowse"

                For Each TRow In frmchild.DtGrid.Rows
                    ' Right-aligns the NIK to 10 characters. "12345" becomes five spaces followed
                    ' by "12345"; a value longer than 10 keeps only its last 10 characters.
                    TRow.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) & TRow.Cells(0).Value.ToString.Trim, 10)
                    ' X is counted before the test, so the 1st, 3rd, 5th and later odd rows get
                    ' the shaded colours.
                    X = X + 1
                    If X Mod 2 = 1 Then
                        TRow.CellAppearance.BackColor = Color.Thistle
                        TRow.CellAppearance.BackColor2 = Color.GhostWhite
                        TRow.CellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Default
                    End If
                Next
                frmchild.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                frmchild.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
                frmchild.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                frmchild.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                ' The hidden nika column keeps the unpadded NIK, so the prefix search below
                ' compares against it rather than against the padded first column.
                frmchild.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
                If myvar2.Trim <> "" Then
                    For Each TRow In frmchild.DtGrid.Rows
                        ' Case-insensitive prefix match on the typed text: "1203" activates the
                        ' first row whose nika starts with "1203".
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(TRow.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            TRow.Activated = True
                            Exit For
                        End If
                    Next
                End If

                frmchild.ShowDialog()
                If mybrw1 <> "" Then
                    myvar2 = mybrw1
                End If

        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Looks up an employee by NIK under the same pelamar and start-date filter as the browse list
    ''' and returns True if found. On success it fills the name, department and bagian/jabatan boxes
    ''' and sets Strdep, StrJab and StrBag for PSaved; on failure those fields keep their earlier
    ''' values.
    ''' </summary>
    Function FTampilnik(ByVal strnik As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        mycn = NorneMex1.F_Con(Strsvr, strusr, strpass, StrdbPersonalia)
        mySQL = "select distinct `nik`,`namek`,`cd_branch`,`cd_dep`,`cd_jab`,`cd_bagian`" & _
                " from `apk_pribadi`" & _
                " where `pelamar`='1' and `tgl_mskkrj`<='" & Now.Date.ToString("yyyyMMdd") & _
                "' and `nik`=@nik"
        Dim mfound As Boolean = False
        Dim strGab As String = ""
        Dim myreader As MySqlDataReader
        Dim myrow As DataRow
        Try
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myreader = myCommand.ExecuteReader
            Do While myreader.Read = True
                TBoxNama.Text = IIf(IsDBNull(myreader("namek")) = True, "", myreader("namek"))
                Strdep = IIf(IsDBNull(myreader("cd_dep")) = True, "", myreader("cd_dep"))
                StrJab = IIf(IsDBNull(myreader("cd_jab")) = True, "", myreader("cd_jab"))
                StrBag = IIf(IsDBNull(myreader("cd_bagian")) = True, "", myreader("cd_bagian"))

                If Strdep.Trim <> "" Then
                    For Each myrow In DtDep.Rows
                        If myrow(1).ToString.Trim = Strdep.Trim Then
                            TBoxDep.Text = myrow(0)
                            Exit For
                        End If
                    Next
                End If
                Dim sjab As String
                sjab = ""
                If StrBag.Trim <> "" Then
                    For Each myrow In DtBagian.Rows
                        If myrow(1).ToString.Trim = StrBag.Trim Then
                            sjab = myrow(0)
                            Exit For
                        End If
                    Next
                End If
                sjab = sjab & " / "
                If StrJab.Trim <> "" Then
                    For Each myrow In DtJab.Rows
                        If myrow(1).ToString.Trim = StrJab.Trim Then
                            sjab = sjab & myrow(0)
                            Exit For
                        End If
                    Next
                End If
                TBoxJab.Text = sjab
                ' Writes back the NIK as passed; both callers trim it first.
                TBoxNik.Text = strnik
                mfound = True
            Loop
            myreader.Close()
        Catch MyErr As Exception
            MessageBox.Show("Error code: " & MyErr.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        Return mfound
    End Function

    ''' <summary>
    ''' Saves the form (strstat "") or deletes the loaded record (strstat "D"). A blank NIK, or on
    ''' save a changed NIK that no employee matches, is rejected before writing. The form is always
    ''' cleared at the end, including after an error.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim intr As Integer
        Dim mfound As Boolean = False
        Dim TransGen As New ObteNiaTra
        Dim StrTgl, StrTgl1, StrTgl2 As String
        ' The trimmed NIK is used for validation and also as @nik, so surrounding spaces are never
        ' stored.
        Dim valbu As String = TBoxNik.Text.Trim()
        Select Case valbu
            Case ""
                ErrProv.SetError(TBoxNik, "NIK tidak boleh kosong")
                mfound = True
        End Select
        ' An unchanged NIK skips the lookup, so an existing record can be saved again even if its
        ' employee no longer passes FTampilnik's filter. Deletion checks only that the NIK is not
        ' blank.
        If mfound = False And strstat <> "D" And valbu <> OldStrNik Then
            If FTampilnik(valbu) = False Then
                ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                mfound = True
            End If
        End If
        ' These early exits, like the F_Generate failure below, return without PClear, so the
        ' entered data stays on the form for correction.
        If mfound = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        mySQL = ""
        Dim strkep As String = ""
        StrTgl = DTPTgl.Value.ToString("yyyyMMdd")
        StrTgl1 = DtP1.Value.ToString("yyyyMMdd")
        StrTgl2 = DtP2.Value.ToString("yyyyMMdd")
        ' The buttons are read in order and the last checked one wins. With none checked, strkep
        ' stays "", and an UPDATE treats it as changed from any stored keperluan.
        If RBtn1.Checked = True Then
            strkep = "1"
        End If
        If RBtn2.Checked = True Then
            strkep = "2"
        End If
        If RBtn3.Checked = True Then
            strkep = "3"
        End If
        If RBtn4.Checked = True Then
            strkep = "4"
        End If
        Try
            ' mycn is whichever connection Load, FTampil1 or FTampilnik built last; each of them
            ' ends on StrdbPersonalia, where FTampil1 also reads trhspikfa.
            mycn.Open()
            '---get Nomer transaksi---
            If boobaru = True Then
                ' A result of 0 is treated as no running-number setup for this branch and form
                ' code, and nothing is written.
                intr = TransGen.F_Generate(strgbra, strformcode)
                If intr = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' Existing records reuse the number last loaded into OldStrno. A non-numeric value
                ' throws and is reported by the Catch below.
                intr = Integer.Parse(OldStrno)
            End If


            mySQL = ""
            If strstat = "D" Then
                ' Deletion keys on branch and number only. The GoTo skips building both the INSERT
                ' and the UPDATE.
                mySQL = "DELETE FROM trhspikfa WHERE `branch`=@branch AND `trno`=@trno"
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(intr))
                myCommand.ExecuteNonQuery()
                GoTo JUMPDELETE
            End If
            mySQL = ""
            If boobaru = True Then
                ' The INSERT fills user_edit and grpe; the UPDATE below fills user_update and grpu
                ' instead.
                mySQL = "INSERT INTO trhspikfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`nik`,`cd_dep`,`cd_jab`,`cd_bagian`,`keperluan`" & _
                ",`Remarks`,`dt_from`,`dt_to`)"
                mySQL = mySQL & " VALUES(@usr,@grp,@branch,@trno" & _
                ",@trdate,@nik,@dep,@jab,@bagian,@kep" & _
                ",@ket,@dt_from,@dt_to)"
            Else
                ' Each changed field appends its own assignment, with a comma only when mySQL
                ' already holds one. For example, if only the remark and the end date changed, the
                ' result is "UPDATE `trhspikfa` SET
                ' `user_update`=@usr,`grpu`=@grp,`remarks`=@ket,`dt_to`=@dt_to WHERE
                ' `branch`=@branch AND `trno`=@trno".
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDtTgl.ToString("yyyyMMdd") Then
                    If mySQL.Trim = "" Then
                        mySQL = "`trdate`=@trdate"
                    Else
                        mySQL = mySQL & ",`trdate`=@trdate"
                    End If
                End If
                ' A changed NIK also rewrites the three organisation codes, which the FTampilnik
                ' call during validation has just refreshed.
                If valbu <> OldStrNik Then
                    If mySQL.Trim = "" Then
                        mySQL = "`nik`=@nik,`cd_dep`=@dep,`cd_jab`=@jab,`cd_bagian`=@bagian"
                    Else
                        mySQL = mySQL & ",`nik`=@nik,`cd_dep`=@dep,`cd_jab`=@jab,`cd_bagian`=@bagian"
                    End If
                End If
                If strkep <> OldStrkeperluan Then
                    If mySQL.Trim = "" Then
                        mySQL = "`keperluan`=@kep"
                    Else
                        mySQL = mySQL & ",`keperluan`=@kep"
                    End If
                End If
                If TBoxKet.Text <> OldStrket Then
                    If mySQL.Trim = "" Then
                        mySQL = "`remarks`=@ket"
                    Else
                        mySQL = mySQL & ",`remarks`=@ket"
                    End If
                End If
                If StrTgl1 <> OldDtTgl1.ToString("yyyyMMdd") Then
                    If mySQL.Trim = "" Then
                        mySQL = "`dt_from`=@dt_from"
                    Else
                        mySQL = mySQL & ",`dt_from`=@dt_from"
                    End If
                End If
                If StrTgl2 <> OldDtTgl2.ToString("yyyyMMdd") Then
                    If mySQL.Trim = "" Then
                        mySQL = "`dt_to`=@dt_to"
                    Else
                        mySQL = mySQL & ",`dt_to`=@dt_to"
                    End If
                End If

                ' When nothing changed, mySQL stays empty and no statement runs, yet the saved
                ' message below is still shown.
                If mySQL.Trim <> "" Then
                    mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL
                    mySQL = "UPDATE `trhspikfa` SET " & mySQL & " WHERE `branch`=@branch" & _
                    " AND `trno`=@trno"
                End If
            End If
            ' All thirteen parameters are added whichever statement was built. Appending "" turns
            ' a Nothing string into an empty one.
            If mySQL <> "" Then
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@usr", strusr & "")
                myCommand.Parameters.AddWithValue("@grp", strgrp & "")
                myCommand.Parameters.AddWithValue("@branch", strgbra & "")
                myCommand.Parameters.AddWithValue("@trno", CStr(intr))
                myCommand.Parameters.AddWithValue("@trdate", StrTgl)
                myCommand.Parameters.AddWithValue("@nik", valbu)
                myCommand.Parameters.AddWithValue("@dep", Strdep & "")
                myCommand.Parameters.AddWithValue("@jab", StrJab & "")
                myCommand.Parameters.AddWithValue("@bagian", StrBag & "")
                myCommand.Parameters.AddWithValue("@kep", strkep)
                myCommand.Parameters.AddWithValue("@ket", TBoxKet.Text)
                myCommand.Parameters.AddWithValue("@dt_from", StrTgl1)
                myCommand.Parameters.AddWithValue("@dt_to", StrTgl2)
                myCommand.ExecuteNonQuery()
            End If
JUMPDELETE:
            Dim IsiPesan As String
            IsiPesan = ""
            If strstat = "D" Then
                ' The message shows the trimmed TBoxCons prefix, a dot and the number; for number
                ' 57 it reads as the prefix followed by ".57 telah dihapus".
                MessageBox.Show(TBoxCons.Text.Trim & "." & intr & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & intr & " telah disimpan ")
            End If
        Catch MyErr As Exception
            MessageBox.Show("Error code: " & MyErr.Message)
        End Try
        mycn.Close()

        Me.Cursor = Cursors.Default

        PClear()
    End Sub

    ''' <summary>
    ''' F1 opens the transaction browse. Enter on a blank number starts a new transaction; otherwise
    ''' it loads that number and moves on to the date.
    ''' </summary>
    Private Sub TBoxNo_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNo.Text.Trim = "" Then
                ' Save is offered for a blank number only while the form is new and the user has
                ' the create right; PSaved still rejects a blank NIK.
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If FTampil1(TBoxNo.Text) = False Then
                    ErrProv.SetError(TBoxNo, "No. SPITK tidak ketemu")
                    ' A failed lookup resets the whole form, so no half-loaded record stays
                    ' editable.
                    PClear()
                    TBoxNo.Focus()
                    Exit Sub
                End If
            End If
            DTPTgl.Focus()
        End If
    End Sub

    Private Sub TBoxNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNo.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNo.Text = FBrw("trno", TBoxNo.Text)
        End If
    End Sub


    ''' <summary>
    ''' The same rule repeats in every edit handler below. A value that differs from its Old*
    ''' baseline enables Save for a new record when intCreate is set, or for a loaded record when
    ''' intEdit is set and its dst is not "006".
    ''' </summary>
    Private Sub DTPTgl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
                TBoxNik.Focus()
            Case Else
                ' Dates are compared as yyyyMMdd strings, so a change in time of day alone does
                ' not count.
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
    ''' Catches changes made with the mouse or drop-down, which the KeyUp handler never sees.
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
    ''' F1 browses employees. Enter on a blank NIK enables Save for a new record; otherwise it
    ''' validates the NIK through FTampilnik before moving to the remark.
    ''' </summary>
    Private Sub TBoxNik_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
        If e.KeyCode = Keys.Enter Then
            If TBoxNik.Text.Trim = "" Then
                If intCreate = 1 And boobaru = True Then
                    TBarM.Tools.Item(1).SharedProps.Enabled = True
                End If
            Else
                If FTampilnik(TBoxNik.Text.Trim) = False Then
                    ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                    ' The rejected NIK is cleared, but the name and department boxes keep what
                    ' they showed before.
                    TBoxNik.Text = ""
                    TBoxNik.Focus()
                    Exit Sub
                End If
            End If
            TBoxKet.Focus()
        End If
    End Sub

    Private Sub TBoxNik_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If

    End Sub
    ''' <summary>
    ''' Each keperluan button compares its own code with the loaded baseline, so clicking the stored
    ''' choice enables nothing. These handlers only ever turn Save on; it goes off again only in
    ''' Load, PClear and FTampil1.
    ''' </summary>
    Private Sub RBtn1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn1.Click
        If OldStrkeperluan <> "1" Then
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
        TBoxKet.Focus()
    End Sub

    ''' <summary>
    ''' Same rule for keperluan "2".
    ''' </summary>
    Private Sub RBtn2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn2.Click
        If OldStrkeperluan <> "2" Then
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
        TBoxKet.Focus()
    End Sub

    ''' <summary>
    ''' Same rule for keperluan "3".
    ''' </summary>
    Private Sub RBtn3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn3.Click
        If OldStrkeperluan <> "3" Then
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
        TBoxKet.Focus()
    End Sub

    ''' <summary>
    ''' Same rule for keperluan "4".
    ''' </summary>
    Private Sub RBtn4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RBtn4.Click
        If OldStrkeperluan <> "4" Then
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
        TBoxKet.Focus()
    End Sub

    ''' <summary>
    ''' The remark comparison is exact. If a character is added and then deleted, Save stays on,
    ''' because nothing here turns it off once it is enabled.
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
    ''' Enter copies the start date into the end date before moving there, so a one-day range needs
    ''' only one entry.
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
    ''' A start date that differs from the baseline resets the end date to the same day, and that
    ''' assignment in turn fires DtP2_ValueChanged.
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

    ''' <summary>
    ''' Enter on the end date sends focus back to the transaction number, closing the entry cycle.
    ''' </summary>
    Private Sub DtP2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtP2.KeyUp
        Select Case e.KeyCode
            Case Keys.Enter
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
    ''' Same rule, compared against OldDtTgl2 by day.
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
