' Keeps SP records in the trhspfa table of the personnel database. The user loads a record by
' typing or browsing its number, or leaves the number empty to start a new one, then picks an
' employee by NIK, fills in the fields, and saves or deletes from the toolbar. FTampil1 copies a
' stored row into both the controls and the Old* fields. Every change handler compares a control
' with its Old* value to decide whether to enable Save (tool 1). PSaved inserts a full row for a
' new record, updates only the changed columns of a loaded one, or deletes by branch and trno. The
' boobaru flag and the shared mycn connection carry state between all of these, and PClear resets
' both the controls and the Old* values after each save.
Imports MySql.Data.MySqlClient

Public Class FrmSP
    Dim NorneMex1 As New NorneMex
    Dim EMCorpuser1 As New NorneMexUser
    ''' <summary>
    ''' True while the form holds a new record; Load and PClear set it, and FTampil1 sets it False
    ''' once a row is read. This flips PSaved from INSERT to UPDATE and makes the change handlers
    ''' test intEdit instead of intCreate.
    ''' </summary>
    Dim boobaru As Boolean
    Dim strformcode As String
    ''' <summary>
    ''' Created without a connection string; FTampil1 and FTampilnik replace it with the connection
    ''' returned by NorneMex1.F_con, and PSaved opens whichever instance is current at that moment.
    ''' </summary>
    Dim mycn As New MySqlConnection
    Dim mySQL, strstssp As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' The Old* fields hold the values last loaded by FTampil1 or reset by PClear, and PSaved and
    ''' the change handlers compare controls against them to detect edits. Dates are compared as
    ''' yyyyMMdd text throughout, so time of day never counts as a change.
    ''' </summary>
    Dim Oldtgl_kesalahan, Oldtglsp_sblm As Date
    Dim OldDTPTgl, oldtglmulai, oldtglakhir As Date
    ''' <summary>
    ''' OldStrNo holds the loaded trno, which PSaved parses back for updates and deletes. OldStrdst
    ''' holds the stored dst value, and a dst of "006" keeps Save and Delete from being enabled for
    ''' that record.
    ''' </summary>
    Dim OldStrdst, OldStrNo, OldstrNoSp, Oldstrnik, Oldstrnama, Oldisip, Oldbrkslm As String
    Dim OldstrCab, Oldstrnamek As String
    ''' <summary>
    ''' Each time the form becomes active the caret returns to the number box, the starting point of
    ''' the entry cycle.
    ''' </summary>
    Private Sub FrmSP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        MTBoxNo.Select()
    End Sub
    ''' <summary>
    ''' Rights are re-read on focus and Delete is always disabled here; only FTampil1 turns it back
    ''' on after a successful load.
    ''' </summary>
    Private Sub FrmSP_GotFocus(sender As Object, e As System.EventArgs) Handles MyBase.GotFocus
        EMCorpuser1.F_frmrights(strgrp, "pksp")
        TBarM.Tools(2).SharedProps.Enabled = False
        ' Print (tool 3) is available when either the preview flag or the print flag equals 1.
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
    End Sub
    Private Sub FrmSP_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        EMCorpuser1.F_frmrights(strgrp, "pksp")
        ' Save and Delete start disabled; the change handlers enable Save, and FTampil1 alone
        ' enables Delete.
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        If intPreview = 1 Or intPrint = 1 Then
            TBarM.Tools(3).SharedProps.Enabled = True
        Else
            TBarM.Tools(3).SharedProps.Enabled = False
        End If
        TTips.SetToolTip(MTBoxNo, "<ENTER> Kosongin untuk bikin transaksi baru " & vbCrLf & "<INPUT NO. SP> untuk panggil No. SP yang sudah ada" & vbCrLf & "<RightMouse> OR <F1> Daftar No. SP ")
        TTips.SetToolTip(TBoxNik, "<F1> Daftar Karyawan, Isi dengan NIK karyawan ")
        TTips.SetToolTip(TBoxnama, "Nama Karyawan ( Nama Karyawan akan muncul otomatis jika NIK di isi)")
        boobaru = True
        ' The form code "SP" feeds both F_formcode here and F_Generate in PSaved, which draws the
        ' running number for new records.
        strformcode = "SP"
        Dim MyTra As New ObteNiaTra
        ' TBoxCons prefixes the number in the save and delete messages and is handed to the print
        ' form as strcons.
        TBoxCons.Text = MyTra.F_formcode(strformcode)
        ' These five entries are the only values FTampil1 can match when it selects a stored NoSP;
        ' choosing "SP I" also disables tglSp.
        CMBSP.Items.Add("SP I")
        CMBSP.Items.Add("SP II")
        CMBSP.Items.Add("SP III Terakhir")
        CMBSP.Items.Add("Peringatan Kedua")
        CMBSP.Items.Add("Peringatan Ketiga")

    End Sub

    Private Sub TbarM_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBarM.ToolClick
        ' Tool indexes: 0 clears the form, 1 saves, 2 deletes, 3 opens the print form, and 4
        ' closes this form.
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                ' The print form opens as a child of the same MDI parent and receives the TBoxCons
                ' text and the intPrint flag.
                Dim FPrn As New FrmSPPrint
                Dim Frmx As FrmMain = Me.MdiParent
                FPrn.strcons = TBoxCons.Text
                FPrn.intfprint = intPrint
                FPrn.MdiParent = Frmx
                FPrn.Show()
            Case 4
                Me.Close()
        End Select
    End Sub
    ''' <summary>
    ''' Validates the input, then inserts, updates or deletes one trhspfa row keyed by strgbra and
    ''' trno; a strstat of "D" deletes and any other value saves. Once validation passes, the
    ''' connection is closed and PClear resets the form whether or not the database work succeeded.
    ''' </summary>
    Private Sub PSaved(ByVal strstat As String)
        Me.Cursor = Cursors.WaitCursor
        Dim trno As Integer
        Dim MyTra As New ObteNiaTra
        ' Here myexec flags a validation failure, and any True stops before the database is
        ' touched.
        Dim myexec As Boolean
        Dim strtgltk, strtglsp, strnik As String
        Dim strDep As String

        strnik = TBoxNik.Text.Trim
        If strnik = "" Then
            ErrProv.SetError(TBoxNik, "NIK tidak boleh kosong")
            myexec = True
        End If
        If TBoxNik.Text.Trim = "" Then
            ErrProv.SetError(TBoxNik, "NIK tidak boleh kosong")
            myexec = True
        End If
        If TBoxnama.Text.Trim = "" Then
            ErrProv.SetError(TBoxnama, "Nama tidak boleh kosong")
            myexec = True
        End If
        ' A NIK that differs from the loaded one is checked against the personnel master.
        ' FTampilnik also overwrites TBoxnama with the master name, and because this happens
        ' before TBoxnama is read below, the saved nama is the master's. Deletes skip this check.
        If myexec = False And strstat <> "D" And strnik <> Oldstrnik Then
            If FTampilnik(strnik) = False Then
                ErrProv.SetError(TBoxNik, "NIK tidak ketemu")
                myexec = True
            End If
        End If
        If myexec Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        mySQL = ""
        strDep = ""
        Dim strtgltrn, stket, strnoSP As String
        strnoSP = ""
        ' All dates are sent as yyyyMMdd strings. strtglsp comes from tglKesalahan and feeds
        ' @tgl_kesalahan, while strtgltk comes from tglSp and feeds @tglsp_sblm.
        strtgltrn = DTPTgl.Value.ToString("yyyyMMdd")
        strnoSP = CMBSP.Text
        stket = TBoxPeringatan.Text
        strtglsp = tglKesalahan.Value.ToString("yyyyMMdd")
        strtgltk = tglSp.Value.ToString("yyyyMMdd")
        Dim strtmulai, strtakhir As String
        strtmulai = tglmulai.Value.ToString("yyyyMMdd")
        strtakhir = tglakhir.Value.ToString("yyyyMMdd")
        Dim strnamaperusahaan As String
        strnamaperusahaan = TBoxnama.Text
        ' brkslm stores "1" or "2" from the radio pair, and strDep stays empty if neither radio is
        ' checked.
        If rbtn1.Checked = True Then strDep = "1"
        If rbtn2.Checked = True Then strDep = "2"

        Try
            'Buka Koneksi
            mycn.Open()
            'kode untuk save/update
            If boobaru = True Then
                ' A new record takes the next running number for this branch and form code; a
                ' result of 0 aborts with a message before anything is written.
                trno = MyTra.F_Generate(strgbra, strformcode)
                If trno = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    mycn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Else
                ' An existing letter reuses the number last loaded into OldStrNo. Integer.Parse
                ' throws on empty or non-numeric text, which lands in the Catch below.
                trno = Integer.Parse(OldStrNo)
            End If
            mySQL = ""
            ' The delete matches on branch and trno only, so the record last loaded is removed
            ' whatever the other fields now show.
            If strstat = "D" Then
                mySQL = "DELETE FROM trhspfa " & _
                "WHERE `branch`=@branch AND `trno`=@trno"

                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                myCommand.Parameters.AddWithValue("@trno", CStr(trno))
                myCommand.ExecuteNonQuery()
            Else
                mySQL = ""
                If boobaru = True Then
                    ' A new record writes every column, and user_edit and grpe are filled from the
                    ' current user and group.
                    mySQL = "Insert into trhspfa(`user_edit`,`grpe`,`branch`,`trno`,`trdate`,`NoSP`,`nik`,`nama`,`isip`,`brkslm`,`tgl_kesalahan`,`tglsp_sblm`,`tglmulai`,`tglakhir`)"
                    mySQL = mySQL & " VALUES(@usr,@grp,@branch,@trno,@trdate,@NoSP,@nik,@nama, @isip,@brkslm, @tgl_kesalahan, @tglsp_sblm,@tglmulai,@tglakhir)"
                Else
                    mySQL = ""
                    ' For a loaded record, each column is appended to the SET list only when its
                    ' control differs from the Old* value. The first item is written without a
                    ' comma and later items with a leading comma.
                    If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`trdate`=@trdate"
                        Else
                            mySQL = mySQL & ",`trdate`=@trdate"
                        End If
                    End If
                    If strnoSP <> OldstrNoSp Then
                        If mySQL.Trim = "" Then
                            mySQL = "`NoSP`=@NoSP"
                        Else
                            mySQL = mySQL & ",`NoSP`=@NoSP"
                        End If
                    End If

                    If strnik <> Oldstrnik Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nik`=@nik"
                        Else
                            mySQL = mySQL & ",`nik`=@nik"
                        End If
                    End If

                    If TBoxnama.Text <> Oldstrnama Then
                        If mySQL.Trim = "" Then
                            mySQL = "`nama`=@nama"
                        Else
                            mySQL = mySQL & ",`nama`=@nama"
                        End If
                    End If

                    If TBoxPeringatan.Text <> Oldisip Then
                        If mySQL.Trim = "" Then
                            mySQL = "`isip`=@isip"
                        Else
                            mySQL = mySQL & ",`isip`=@isip"
                        End If
                    End If

                    If strDep <> Oldbrkslm Then
                        If mySQL.Trim = "" Then
                            mySQL = "`brkslm`=@brkslm"
                        Else
                            mySQL = mySQL & ",`brkslm`=@brkslm"
                        End If
                    End If


                    If strtglsp <> Oldtgl_kesalahan.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`tgl_kesalahan`=@tgl_kesalahan"
                        Else
                            mySQL = mySQL & ",`tgl_kesalahan`=@tgl_kesalahan"
                        End If
                    End If

                    If strtgltk <> Oldtglsp_sblm.ToString("yyyyMMdd") Then
                        If mySQL.Trim = "" Then
                            mySQL = "`tglsp_sblm`=@tglsp_sblm"
                        Else
                            mySQL = mySQL & ",`tglsp_sblm`=@tglsp_sblm"
                        End If
                    End If
                    If strtmulai <> oldtglmulai.ToString("yyyyMMdd") Then

                        If mySQL.Trim = "" Then
                            mySQL = "`tglmulai`=@tglmulai"
                        Else
                            mySQL = mySQL & ",`tglmulai`=@tglmulai"
                        End If
                    End If
                    If strtakhir <> oldtglakhir.ToString("yyyyMMdd") Then

                        If mySQL.Trim = "" Then
                            mySQL = "`tglakhir`=@tglakhir"
                        Else
                            mySQL = mySQL & ",`tglakhir`=@tglakhir"
                        End If
                    End If

                    ' Example: if only nama and isip changed, the result is UPDATE `trhspfa` SET
                    ' `user_update`=@usr,`grpu`=@grp,`nama`=@nama,`isip`=@isip WHERE
                    ' `branch`=@branch AND `trno`=@trno. With no changes mySQL stays empty, so
                    ' nothing is executed, yet the saved message below still appears.
                    If mySQL.Trim <> "" Then

                        mySQL = "`user_update`=@usr,`grpu`=@grp," & mySQL

                        mySQL = "UPDATE `trhspfa` SET " & mySQL & " WHERE `branch`=@branch AND `trno`=@trno"
                    End If
                End If

                ' One binding block serves both the INSERT and any subset UPDATE, so every
                ' parameter is added whichever columns the statement names; trno is bound as text
                ' through CStr.
                If mySQL <> "" Then
                    myCommand = New MySqlCommand(mySQL, mycn)
                    myCommand.Parameters.AddWithValue("@usr", strusr)
                    myCommand.Parameters.AddWithValue("@grp", strgrp)
                    myCommand.Parameters.AddWithValue("@branch", strgbra)
                    myCommand.Parameters.AddWithValue("@trno", CStr(trno))
                    myCommand.Parameters.AddWithValue("@trdate", strtgltrn)
                    myCommand.Parameters.AddWithValue("@NoSP", strnoSP)
                    myCommand.Parameters.AddWithValue("@nik", strnik)
                    myCommand.Parameters.AddWithValue("@nama", strnamaperusahaan)
                    myCommand.Parameters.AddWithValue("@isip", stket)
                    myCommand.Parameters.AddWithValue("@brkslm", strDep)
                    myCommand.Parameters.AddWithValue("@tgl_kesalahan", strtglsp)
                    myCommand.Parameters.AddWithValue("@tglsp_sblm", strtgltk)
                    myCommand.Parameters.AddWithValue("@tglmulai", strtmulai)
                    myCommand.Parameters.AddWithValue("@tglakhir", strtakhir)
                    myCommand.ExecuteNonQuery()
                End If
            End If

            Dim myid As String
            myid = ""
            ' The message joins the TBoxCons text, a dot and trno; for example, a prefix X with
            ' trno 15 shows "X.15 telah disimpan".
            If strstat = "D" Then
                MessageBox.Show(TBoxCons.Text.Trim & "." & trno & " telah dihapus ")
            Else
                MessageBox.Show(TBoxCons.Text.Trim & "." & trno & " telah disimpan ")
            End If

        Catch ex As Exception
            ' Any failure, such as an OldStrNo that will not parse or a connection that will not
            ' open, is only shown as a message. The lines after the Try still close the connection
            ' and call PClear, so the entered values are cleared from the form.
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        mycn.Close()
        Me.Cursor = Cursors.Default
        'Clear Form
        PClear()
    End Sub

    ''' <summary>
    ''' Opens a browse dialog for "trno" or "nik" (case-insensitive) and returns mybrw1 if a pick
    ''' left it non-empty. Otherwise it returns myvar2 unchanged, which also happens when myvar1
    ''' matches neither case.
    ''' </summary>
    Function FBrw(ByVal myvar1 As String, ByVal myvar2 As String) As String
        ' The shared mybrw* values are cleared first so that a pick from an earlier browse cannot
        ' be returned by this call.
        mybrw1 = ""
        mybrw2 = ""
        mybrw3 = ""
        mybrw4 = ""
        mybrwcol1 = ""
        mybrwcol2 = ""
        mybrwcol3 = ""

        Dim strtransaksi As String
        strtransaksi = "sp"
        Dim MyData As New DataSet
        Dim myFrm As FrmBrowse1
        Dim W As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim myfrmbrw As FrmBrowse
        Dim intcol As Short
        Dim strcolname As String
        Select Case LCase(myvar1)
            Case "trno"
                myFrm = New FrmBrowse1
                myFrm.strtransaksi = "sp"
                myFrm.ShowDialog()
                If mybrw1 <> "" Then myvar2 = mybrw1
            Case "nik"
                mybrwcol1 = "2"
                myfrmbrw = New FrmBrowse
                Dim ms_fill_cmb2 As MySqlConnection = New MySqlConnection
                ms_fill_cmb2 = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)

                ' Lists employees with pelamar='1' and a tgl_mskkrj on or before today's yyyyMMdd
                ' date, ordered by namek. nik is selected twice so that the third column, nika,
                ' keeps the unpadded value for prefix matching below.
                strtransaksi = "select distinct `nik`,`namek`,`nik` as `nika` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<='" & Now.Date.ToString("yyyyMMdd") & "' " & _
                " order by `namek`"
                Dim sda1 As MySqlDataAdapter = New MySqlDataAdapter(strtransaksi, ms_fill_cmb2)
                Dim dcx1 As New System.Data.DataColumn
                sda1.Fill(MyData, "MyTable")
                ' Columns are renamed by position: intcol starts at 0, nik and namek get display
                ' titles, and nika keeps its own name.
                For Each dcx1 In MyData.Tables("MyTable").Columns
                    strcolname = dcx1.ColumnName
                    Select Case dcx1.ColumnName
                        Case "nik"
                            strcolname = "NIK"
                        Case "namek"
                            strcolname = "Nama Karyawan"
                    End Select
                    MyData.Tables("MyTable").Columns(intcol).ColumnName = strcolname
                    intcol = intcol + 1
                Next
                myfrmbrw.DtGrid.Text = "Daftar Karyawan"
                myfrmbrw.DtGrid.DataSource = MyData
                myfrmbrw.DtGrid.DataMember = "MyTable"
                myfrmbrw.Name = "frmBrowse"
                Dim intx As Integer
                For Each W In myfrmbrw.DtGrid.Rows
                    ' Right-aligns each NIK in 10 characters, so "12345" becomes five spaces
                    ' followed by "12345", and a longer value keeps only its last 10 characters.
                    W.Cells(0).Value = Microsoft.VisualBasic.Right(Space(10) & W.Cells(0).Value.ToString.Trim, 10)
                    intx = intx + 1
                    ' intx is incremented before the test, so the 1st, 3rd, 5th and later odd rows
                    ' get the Thistle shading.
                    If intx Mod 2 = 1 Then
                        W.CellAppearance.BackColor = System.Drawing.Color.Thistle
                        W.CellAppearance.BackColor2 = System.Drawing.Color.GhostWhite
                        W.CellAppearance.BackGradientStyle = CType(0, Infragistics.Win.GradientStyle)
                    End If
                Next
                myfrmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).Width = 100
                myfrmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals
                myfrmbrw.DtGrid.DisplayLayout.Bands(0).Columns(0).MaskInput = "999999-9999"
                myfrmbrw.DtGrid.DisplayLayout.Bands(0).Columns(1).Width = 300
                ' The nika column is hidden from view but is still used below to preselect a row.
                myfrmbrw.DtGrid.DisplayLayout.Bands(0).Columns(2).Hidden = True
                If myvar2.Trim <> "" Then
                    For Each W In myfrmbrw.DtGrid.Rows
                        ' Activates the first row, in namek order, whose nika starts with the
                        ' typed text, ignoring case; for example, typing "12" selects the first
                        ' NIK beginning with "12".
                        If myvar2.Trim.ToLower = Microsoft.VisualBasic.Left(W.Cells(2).Text.ToLower, myvar2.Trim.Length) Then
                            W.Activated = True
                            Exit For
                        End If
                    Next
                End If
                myfrmbrw.ShowDialog()
                If mybrw1 <> "" Then myvar2 = mybrw1
        End Select
        Return myvar2
    End Function

    ''' <summary>
    ''' Returns the form to new-record state. The Old* values are reset before the controls, so when
    ''' the pickers are set to Now and the combo is emptied, the change handlers see equal values
    ''' and leave Save disabled.
    ''' </summary>
    Sub PClear()
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        ErrProv.Clear()
        ' OldStrNo and OldStrdst are left as they were. With boobaru True, PSaved never parses
        ' OldStrNo and the handlers never consult OldStrdst.
        boobaru = True
        OldDTPTgl = Now
        OldstrNoSp = ""
        Oldstrnik = ""
        Oldstrnama = ""
        Oldisip = ""
        Oldbrkslm = ""

        Oldtgl_kesalahan = Now
        Oldtglsp_sblm = Now
        oldtglmulai = Now
        oldtglakhir = Now
        MTBoxNo.Text = ""
        DTPTgl.Value = Now
        CMBSP.Text = ""
        TBoxNik.Text = ""
        TBoxnama.Text = ""
        TBoxPeringatan.Text = ""
        rbtn1.Checked = True
        tglKesalahan.Value = Now
        tglSp.Value = Now
        tglmulai.Value = Now
        tglakhir.Value = Now
        MTBoxNo.Focus()
        ' tglSp may have been disabled by an "SP I" choice, so it is re-enabled for the next
        ' record.
        tglSp.Enabled = True
    End Sub
    ''' <summary>
    ''' F1 clears the form and places the browsed number in the box without loading it. Enter with a
    ''' number loads the record through FTampil1. Enter on an empty box stays in new-record mode and
    ''' enables Save when intCreate is 1, though validation in PSaved still requires a NIK and a
    ''' name.
    ''' </summary>
    Private Sub MTBoxNo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MTBoxNo.KeyUp
        If e.KeyCode = Keys.F1 Then
            PClear()
            MTBoxNo.Text = FBrw("trno", MTBoxNo.Text)

        End If
        If e.KeyCode = Keys.Enter Then
            If MTBoxNo.Text.Trim <> "" Then
                ' On a miss the error mark is set and the form is reset to a new record.
                If FTampil1(MTBoxNo.Text) = False Then
                    ErrProv.SetError(MTBoxNo, "No. sp tidak ketemu")
                    PClear()
                    MTBoxNo.Focus()
                    Exit Sub
                End If
            Else
                If intCreate = 1 And boobaru = True Then TBarM.Tools(1).SharedProps.Enabled = True

            End If
            DTPTgl.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Loads the trhspfa row for the given trno in the current branch. For each row read, it sets
    ''' boobaru False and fills the Old* values before the controls, so the ValueChanged handlers
    ''' find no difference and Save stays off until the user edits something. It returns myexec,
    ''' which is True only when a row was read.
    ''' </summary>
    Function FTampil1(ByVal strtrno As String)
        TBarM.Tools(1).SharedProps.Enabled = False
        TBarM.Tools(2).SharedProps.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        'Open Connection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        'Namun demikian, ada populasi data yang dilakukan user disini
        'Penampilan data yang lama
        mySQL = "select distinct trdate,`NoSP`,`nik`,nama,isip,brkslm,tgl_kesalahan,tglsp_sblm,tglmulai,tglakhir,dst from `trhspfa`" & _
           " where `trno`=@trno and `branch`=@branch"
        OldStrdst = ""
        Dim myexec As Boolean
        myexec = False

        Dim i As Integer

        Try
            'Buka Koneksi
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@trno", strtrno)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            'tampilkan langsung data di costumer component
            Dim myReader As MySqlDataReader
            myReader = myCommand.ExecuteReader
            While myReader.Read
                myexec = True
                boobaru = False
                ' OldStrdst is "006" while the row's fields are being copied and is replaced by
                ' the stored dst at the end of the row.
                OldStrdst = "006"
                OldStrNo = strtrno

                OldDTPTgl = IIf(IsDBNull(myReader.GetDateTime("trdate")) = True, Now, myReader.GetDateTime("trdate"))
                OldstrNoSp = IIf(IsDBNull(myReader("NoSP")) = True, "", myReader("NoSP"))
                Oldstrnik = IIf(IsDBNull(myReader("nik")) = True, "", myReader("nik"))
                Oldstrnama = IIf(IsDBNull(myReader("nama")) = True, "", myReader("nama"))
                Oldisip = IIf(IsDBNull(myReader("isip")) = True, "", myReader("isip"))
                Oldbrkslm = IIf(IsDBNull(myReader("brkslm")) = True, "", myReader("brkslm"))

                Oldtgl_kesalahan = IIf(IsDBNull(myReader.GetDateTime("tgl_kesalahan")) = True, Now, myReader.GetDateTime("tgl_kesalahan"))
                Oldtglsp_sblm = IIf(IsDBNull(myReader.GetDateTime("tglsp_sblm")) = True, Now, myReader.GetDateTime("tglsp_sblm"))
                oldtglmulai = IIf(IsDBNull(myReader.GetDateTime("tglmulai")) = True, Now, myReader.GetDateTime("tglmulai"))
                oldtglakhir = IIf(IsDBNull(myReader.GetDateTime("tglakhir")) = True, Now, myReader.GetDateTime("tglakhir"))
                DTPTgl.Value = OldDTPTgl
                TBoxNik.Text = Oldstrnik
                TBoxnama.Text = Oldstrnama
                TBoxPeringatan.Text = Oldisip
                Select Case Oldbrkslm
                    Case "1"
                        rbtn1.Checked = True
                    Case "2"
                        rbtn2.Checked = True
                End Select
                tglKesalahan.Value = Oldtgl_kesalahan
                tglSp.Value = Oldtglsp_sblm
                tglmulai.Value = oldtglmulai
                tglakhir.Value = oldtglakhir
                ' Selects the combo entry whose trimmed text equals the stored NoSP; if no entry
                ' matches, the combo keeps its current text.
                If OldstrNoSp.Trim <> "" And CMBSP.Items.Count > 0 Then

                    For i = 0 To CMBSP.Items.Count - 1
                        If CMBSP.Items(i).ToString.Trim = OldstrNoSp.Trim Then
                            CMBSP.Text = CMBSP.Items(i)
                            Exit For
                        End If
                    Next
                End If
                ' A loaded "SP I" disables tglSp, as choosing it by hand does.
                If CMBSP.Text = "SP I" Then
                    tglSp.Enabled = False
                End If
                OldStrdst = IIf(IsDBNull(myReader("dst")) = True, "", myReader("dst"))
            End While
            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn.Close()
        ' Delete is offered only for a record that was found, whose dst is not "006", and when
        ' intDelete is 1.
        If myexec = True And OldStrdst <> "006" And intDelete = 1 Then
            TBarM.Tools(2).SharedProps.Enabled = True
        End If
        Me.Cursor = Cursors.Default
        Return myexec
    End Function
    ''' <summary>
    ''' Looks up one NIK in apk_pribadi using the same pelamar and tgl_mskkrj filter as the browse
    ''' list. On a match it fills TBoxnama with namek and returns True; otherwise it returns False
    ''' and leaves the name as it was.
    ''' </summary>
    Function FTampilnik(ByVal strnik As String)
        Me.Cursor = Cursors.WaitCursor
        'Open Connection
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        'Namun demikian, ada populasi data yang dilakukan user disini
        'Penampilan data yang lama
        mySQL = "select distinct `nik`,`namek` from `apk_pribadi` where `pelamar`='1' and `tgl_mskkrj`<='" & Now.Date.ToString("yyyyMMdd") & "' and `nik`=@nik"

        Dim myexec As Boolean
        myexec = False
        Try
            'Buka Koneksi
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@nik", strnik)
            'tampilkan langsung data di costumer component
            Dim myReader As MySqlDataReader
            myReader = myCommand.ExecuteReader
            While myReader.Read
                TBoxnama.Text = IIf(IsDBNull(myReader("namek")) = True, "", myReader("namek"))
                TBoxNik.Text = strnik.Trim
                myexec = True
            End While
            myReader.Close()

        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try

        mycn.Close()
        ' A found NIK that differs from the loaded one enables Save: for a new record when
        ' intCreate is 1, and for a loaded one when intEdit is 1 and dst is not "006". The same
        ' rule recurs in every change handler below.
        If myexec = True And strnik.Trim <> Oldstrnik Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
        Me.Cursor = Cursors.Default
        Return myexec
    End Function
    ''' <summary>
    ''' Enter moves on to the NIK box, disabling tglSp for "SP I"; any other key re-checks the combo
    ''' text against the stored NoSP.
    ''' </summary>
    Private Sub CMBSP_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CMBSP.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                If CMBSP.Text = "SP I" Then
                    tglSp.Enabled = False
                End If

                TBoxNik.Focus()
            Case Else
                If CMBSP.Text <> OldstrNoSp Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves to the radio pair. Handlers like this one only ever enable Save, so typing the
    ''' original text back does not disable it again.
    ''' </summary>
    Private Sub TBoxPeringatan_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxPeringatan.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                rbtn1.Focus()
            Case Else
                If TBoxPeringatan.Text <> Oldisip Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Enter steps through the dates in order: tglKesalahan, tglSp, tglmulai, tglakhir, then back
    ''' to MTBoxNo.
    ''' </summary>
    Private Sub tglKesalahan_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tglKesalahan.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                tglSp.Focus()
            Case Else
                If tglKesalahan.Value.ToString("yyyyMMdd") <> Oldtgl_kesalahan.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter moves from the transaction date to the combo; other keys compare the date by day
    ''' against OldDTPTgl.
    ''' </summary>
    Private Sub DTPTgl_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DTPTgl.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                CMBSP.Focus()
            Case Else
                If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    Private Sub tglSp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tglSp.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                tglmulai.Focus()
            Case Else
                If tglSp.Value.ToString("yyyyMMdd") <> Oldtglsp_sblm.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Clicking a radio enables Save when its value differs from the stored brkslm; for a new
    ''' record Oldbrkslm is empty, so either radio qualifies. Focus then moves to tglKesalahan.
    ''' </summary>
    Private Sub rbtn1_Click(sender As System.Object, e As System.EventArgs) Handles rbtn1.Click
        If Oldbrkslm <> "1" Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If

        tglKesalahan.Focus()
    End Sub
    ''' <summary>
    ''' Only Enter is handled here; other keys fall through the empty Case Else, and clicks are
    ''' handled in rbtn1_Click.
    ''' </summary>
    Private Sub rbtn1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rbtn1.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                tglKesalahan.Focus()
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Same as rbtn1_Click, but for the value "2".
    ''' </summary>
    Private Sub rbtn2_Click(sender As System.Object, e As System.EventArgs) Handles rbtn2.Click
        If Oldbrkslm <> "2" Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
        tglKesalahan.Focus()
    End Sub
    Private Sub rbtn2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rbtn2.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                tglKesalahan.Focus()
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' F1 fills the box from the employee browse without checking the NIK. Enter checks it through
    ''' FTampilnik and empties the box on a miss. Enter on an empty box enables Save for a new
    ''' record when intCreate is 1.
    ''' </summary>
    Private Sub TBoxNik_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik.KeyUp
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
                If intCreate = 1 And boobaru = True Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
            ' Clears every error mark on the form, not only the NIK one, before focus moves on.
            ErrProv.Clear()
            TBoxPeringatan.Focus()
        End If

    End Sub
    ''' <summary>
    ''' When FTampil1 sets the combo text, OldstrNoSp already holds the same value, so loading a
    ''' record does not enable Save by itself.
    ''' </summary>
    Private Sub CMBSP_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles CMBSP.SelectedValueChanged
        If CMBSP.Text <> OldstrNoSp Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' ValueChanged also catches changes made with the mouse, which the KeyUp handler does not see.
    ''' </summary>
    Private Sub tglKesalahan_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tglKesalahan.ValueChanged
        If tglKesalahan.Value.ToString("yyyyMMdd") <> Oldtgl_kesalahan.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    Private Sub tglSp_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tglSp.ValueChanged
        If tglSp.Value.ToString("yyyyMMdd") <> Oldtglsp_sblm.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Right-click opens the same employee browse as F1 and, like F1, fills the box without
    ''' checking the NIK.
    ''' </summary>
    Private Sub TBoxNik_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik.MouseDown
        If e.Button = MouseButtons.Right Then
            TBoxNik.Text = FBrw("nik", TBoxNik.Text.Trim)
        End If
    End Sub
    ''' <summary>
    ''' Right-click browses for a number but, unlike F1, does not clear the form first; the number
    ''' still loads only on Enter.
    ''' </summary>
    Private Sub MTBoxNo_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MTBoxNo.MouseDown
        If e.Button = MouseButtons.Right Then
            MTBoxNo.Text = FBrw("trno", MTBoxNo.Text)
        End If
    End Sub
    ''' <summary>
    ''' Enter fills tglakhir from tglmulai according to the checked radio; if neither radio is
    ''' checked, neither the date nor the focus changes.
    ''' </summary>
    Private Sub tglmulai_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tglmulai.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                If rbtn1.Checked = True Then
                    ' AddMonths clamps to the last day of the target month, so a start on day 31
                    ' plus 6 months lands on day 30 in a 30-day month.
                    tglakhir.Value = tglmulai.Value.AddMonths(6)
                    tglakhir.Focus()
                End If
                If rbtn2.Checked = True Then
                    tglakhir.Value = tglmulai.Value.AddMonths(12)
                    tglakhir.Focus()
                End If

            Case Else
                If tglmulai.Value.ToString("yyyyMMdd") <> oldtglmulai.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Enter on the last date returns focus to MTBoxNo, which closes the entry cycle.
    ''' </summary>
    Private Sub tglakhir_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tglakhir.KeyUp
        Select Case e.KeyCode

            Case Keys.Enter
                MTBoxNo.Focus()
            Case Else
                If tglakhir.Value.ToString("yyyyMMdd") <> oldtglakhir.ToString("yyyyMMdd") Then
                    If boobaru = True Then
                        If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
                    Else
                        If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Also fires when the Enter handler on tglmulai or the user changes the start date; a day
    ''' different from oldtglmulai enables Save.
    ''' </summary>
    Private Sub tglmulai_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tglmulai.ValueChanged
        If tglmulai.Value.ToString("yyyyMMdd") <> oldtglmulai.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Also fires when tglmulai's Enter handler computes the end date, so that computed change can
    ''' enable Save too.
    ''' </summary>
    Private Sub tglakhir_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tglakhir.ValueChanged
        If tglakhir.Value.ToString("yyyyMMdd") <> oldtglakhir.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Also fires when PClear or FTampil1 sets the date, but both set OldDTPTgl first, so only a
    ''' real change enables Save.
    ''' </summary>
    Private Sub DTPTgl_ValueChanged(sender As System.Object, e As System.EventArgs) Handles DTPTgl.ValueChanged
        If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
            If boobaru = True Then
                If intCreate = 1 Then TBarM.Tools(1).SharedProps.Enabled = True
            Else
                If intEdit = 1 And OldStrdst <> "006" Then TBarM.Tools(1).SharedProps.Enabled = True
            End If
        End If
    End Sub
End Class
