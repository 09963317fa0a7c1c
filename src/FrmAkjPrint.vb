' Prints two reports from MySQL personnel data into a Crystal Reports viewer. One is the full
' application form for a single NIK in the current branch; the other is an employee roster for one
' branch or for all branches. On load, the form fills several two-column lookup tables (name in
' column 0, code in column 1) from the main and personnel databases. Both previews later use these
' tables to turn stored codes into readable names. BtnPreview_Click checks which radio button is
' on, fills a fresh DSPersonalia dataset, binds it to the matching report, sets the "strprinted"
' footer parameter, and swaps the result into CRptV.
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient


''' <summary>
''' Every query in this class opens its own connection from NorneMex1.F_con and closes it when done.
''' No connection is kept open between events, so each handler can run on its own once Load has
''' filled the lookup tables.
''' </summary>
Public Class FrmAkjPrint


    ''' <summary>
    ''' Supplies the MySqlConnection for each query: Load, FTampil1 and both preview modes each call
    ''' F_con with strsvr, strusr, strpass and a database name.
    ''' </summary>
    Dim NorneMex1 As New NorneMex
    Dim NorneMexTra1 As New ObteNiaTra

    ''' <summary>
    ''' strcompany gets the company name in Load, and the roster report copies it into every row.
    ''' strpes and strcons are public, so other forms can set them before this one is shown.
    ''' </summary>
    Public strpes, strcons, strcompany As String
    ''' <summary>
    ''' Decides whether the viewer's print button shows for either report. Only the value 1 turns it
    ''' on; any other value, including the default 0, hides it.
    ''' </summary>
    Public intfprint As Integer

    ''' <summary>
    ''' Code-to-name lookup tables, each filled once in Load. Column 0 holds the display name and
    ''' column 1 the code. DtBRa also starts with an extra "All Branch" row.
    ''' </summary>
    Dim DtBRa As New DataTable
    Dim DtDep As New DataTable
    Dim DtJab As New DataTable
    Dim DtLevel As New DataTable
    Dim DtPend As New DataTable
    Dim DtJur As New DataTable
    Dim DtBag As New DataTable
    Dim DsPersonalia1 As New DSPersonalia
    Private DtPeriod As New DataTable


    ''' <summary>
    ''' Puts the cursor in the NIK box each time the form comes to the front, so a user can type a
    ''' NIK and press Enter straight away.
    ''' </summary>
    Private Sub FrmAkjPrint_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TBoxNik1.Focus()
    End Sub

    ''' <summary>
    ''' Sizes the form, builds the lookup tables from two databases in a fixed order, binds the
    ''' branch combo and preselects the current branch. A failing query shows a message and the rest
    ''' of the load goes on, so any lookup table may end up only partly filled.
    ''' </summary>
    Private Sub FrmAkjPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form must be an MDI child of FrmMain. If MdiParent is Nothing, Mn is Nothing and the
        ' next line throws when it reads Mn.Width.
        Dim Mn = CType(Me.MdiParent, FrmMain)

        ' Width is capped at 900 and height is fixed at 504. A 1200-pixel-wide parent gives
        ' 900×504; a 760-pixel parent gives 760×504.
        If Mn.Width >= 900 Then
            Me.Size = New Size(900, 504)
        Else
            Me.Size = New Size(Mn.Width, 504)
        End If
        TTips.SetToolTip(TBoxNik1, "<INPUT NIK> untuk panggil AKJ yang sudah ada" & vbNewLine & _
                    "<RightMouse> OR <F1> Daftar NIK AKJ ")

        ' Because of As New, each variable gets its own DataColumn, and a column can belong to
        ' only one table. The columns have no names, so every later read uses index 0 (name) and
        ' index 1 (code). Only DtBRa's two columns get captions.
        Dim Dc1, Dc2, Dc3, Dc4, Dc5, Dc6, Dc7, Dc8, Dc9, Dc10, Dc11, Dc12 As New DataColumn
        Dim Dc13, Dc14 As New DataColumn

        Dc13.Caption = "Kode"
        Dc14.Caption = "Nama"

        ' Every table gets its name column first and its code column second, matching the Dr(0) =
        ' name and Dr(1) = code writes below.
        DtDep.Columns.Add(Dc1)
        DtDep.Columns.Add(Dc2)
        DtJab.Columns.Add(Dc3)
        DtJab.Columns.Add(Dc4)

        DtLevel.Columns.Add(Dc5)
        DtLevel.Columns.Add(Dc6)

        DtBag.Columns.Add(Dc7)
        DtBag.Columns.Add(Dc8)

        DtPend.Columns.Add(Dc9)
        DtPend.Columns.Add(Dc10)
        DtJur.Columns.Add(Dc11)
        DtJur.Columns.Add(Dc12)
        DtBRa.Columns.Add(Dc13)
        DtBRa.Columns.Add(Dc14)

        Dim ObteNiaTra1 As New ObteNiaTra
        Dim A As Int16
        Dim B As Integer


        Dim DcC1, DcC2 As String
        Dim Dr, Dr1, Dr2, Dr3, Dr4 As DataRow

        Dim MyConA As New MySqlConnection
        ' This first connection uses strdbmain, which holds the company, branch, sales level,
        ' department and bagian masters. Jabatan, sekolah and jurusan come from strdbpersonalia
        ' further down.
        MyConA = NorneMex1.F_con(strsvr, strusr, strpass, strdbmain)
        Dim SqlCB As String
        Try
            MyConA.Open()
            ' Looks up the company name for the code in strocom. If several rows match, the last
            ' one read wins. A NULL name, or no match at all, leaves strcompany as "" or
            ' unchanged.
            SqlCB = "select `name` from `master_company`  where `code`=@code "
            Dim CmdT As New MySqlCommand(SqlCB, MyConA)
            CmdT.Parameters.AddWithValue("@code", strocom)
            Dim RdT As MySqlDataReader = CmdT.ExecuteReader


            While RdT.Read
                strcompany = IIf(IsDBNull(RdT("name")), "", RdT("name"))
            End While
            RdT.Close()

            ' Adds a fixed first row whose code is "SMU". The roster preview treats that code as
            ' "no branch filter", so picking "All Branch" lists every branch.
            Dr = DtBRa.NewRow
            Dr(0) = "All Branch"
            Dr(1) = "SMU"
            DtBRa.Rows.Add(Dr)

            ' Each branch from master_branch_all is added after the fixed row, sorted by name.
            ' NULL codes or names become empty strings, so a row is never skipped.
            SqlCB = "select name, code from master_branch_all order by name"
            CmdT = New MySqlCommand(SqlCB, MyConA)
            RdT = CmdT.ExecuteReader
            While RdT.Read
                DcC1 = IIf(IsDBNull(RdT("code")), "", RdT("code"))
                DcC2 = IIf(IsDBNull(RdT("name")), "", RdT("name"))
                Dr = DtBRa.NewRow
                Dr(0) = DcC2
                Dr(1) = DcC1
                DtBRa.Rows.Add(Dr)
            End While
            RdT.Close()

            ' Sales levels are sorted by code, not by name, unlike department and bagian.
            SqlCB = "select name, code from master_sales_level order by code"
            CmdT = New MySqlCommand(SqlCB, MyConA)
            RdT = CmdT.ExecuteReader
            While RdT.Read
                DcC1 = IIf(IsDBNull(RdT("code")), "", RdT("code"))
                DcC2 = IIf(IsDBNull(RdT("name")), "", RdT("name"))
                Dr2 = DtLevel.NewRow
                Dr2(0) = DcC2
                Dr2(1) = DcC1
                DtLevel.Rows.Add(Dr2)
            End While
            RdT.Close()

            ' Department and bagian are read on the same open connection and reader variable. Each
            ' reader is closed before the next ExecuteReader, because a MySqlConnection allows
            ' only one open reader at a time.
            SqlCB = "select name, code from master_department order by name"
            CmdT = New MySqlCommand(SqlCB, MyConA)
            RdT = CmdT.ExecuteReader
            While RdT.Read
                DcC1 = IIf(IsDBNull(RdT("code")), "", RdT("code"))
                DcC2 = IIf(IsDBNull(RdT("name")), "", RdT("name"))
                Dr3 = DtDep.NewRow
                Dr3(0) = DcC2
                Dr3(1) = DcC1
                DtDep.Rows.Add(Dr3)
            End While
            RdT.Close()
            SqlCB = "select name, code from master_bagian order by name"
            CmdT = New MySqlCommand(SqlCB, MyConA)
            RdT = CmdT.ExecuteReader
            While RdT.Read
                DcC1 = IIf(IsDBNull(RdT("code")), "", RdT("code"))
                DcC2 = IIf(IsDBNull(RdT("name")), "", RdT("name"))
                Dr4 = DtBag.NewRow
                Dr4(0) = DcC2
                Dr4(1) = DcC1
                DtBag.Rows.Add(Dr4)
            End While
            RdT.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try
        MyConA.Close()
        ' A second connection, to the personnel database, is opened for jabatan, sekolah and
        ' jurusan. Its errors are caught separately, so a failure here does not undo the
        ' main-database tables.
        MyConA = NorneMex1.F_con(strsvr, strusr, strpass, strdbpersonalia)


        Try
            MyConA.Open()
            SqlCB = "select name, code from master_jabatan order by name"
            Dim CmdT As New MySqlCommand(SqlCB, MyConA)
            Dim RdT As MySqlDataReader = CmdT.ExecuteReader

            While RdT.Read
                DcC1 = IIf(IsDBNull(RdT("code")), "", RdT("code"))
                DcC2 = IIf(IsDBNull(RdT("name")), "", RdT("name"))
                Dr1 = DtJab.NewRow
                Dr1(0) = DcC2
                Dr1(1) = DcC1
                DtJab.Rows.Add(Dr1)
            End While
            RdT.Close()

            ' Schools go into DtPend and majors into DtJur, both sorted by code. They use the same
            ' name-then-code column layout as the other tables.
            SqlCB = "select  code,name from master_sekolah  order by code"
            CmdT = New MySqlCommand(SqlCB, MyConA)
            RdT = CmdT.ExecuteReader
            While RdT.Read
                DcC1 = IIf(IsDBNull(RdT("code")), "", RdT("code"))
                DcC2 = IIf(IsDBNull(RdT("name")), "", RdT("name"))

                Dr2 = DtPend.NewRow

                Dr2(0) = DcC2
                Dr2(1) = DcC1
                DtPend.Rows.Add(Dr2)
            End While
            RdT.Close()

            SqlCB = "select  code,name from master_jurusan  order by code"
            CmdT = New MySqlCommand(SqlCB, MyConA)
            RdT = CmdT.ExecuteReader
            While RdT.Read
                DcC1 = IIf(IsDBNull(RdT("code")), "", RdT("code"))
                DcC2 = IIf(IsDBNull(RdT("name")), "", RdT("name"))

                Dr3 = DtJur.NewRow
                Dr3(0) = DcC2
                Dr3(1) = DcC1
                DtJur.Rows.Add(Dr3)
            End While
            RdT.Close()
        Catch myerror As Exception
            MessageBox.Show("Error Code " & myerror.Message)
        End Try

        MyConA.Close()
        ' The combo binds straight to DtBRa, so its column 0 shows the branch name and its column
        ' 1 shows the code. The roster preview reads that code back from ActiveRow.Cells(1).
        CboBra.DataSource = DtBRa
        CboBra.DisplayLayout.Bands(0).Columns(0).Width = 250
        CboBra.DisplayLayout.Bands(0).Columns(1).Width = 40
        ' Finds the first row whose trimmed code equals strgbra and shows its name in the combo.
        ' With no match, the combo text stays as it was.
        For B = 0 To DtBRa.Rows.Count - 1
            If strgbra.Trim = DtBRa.Rows(B)(1).ToString.Trim Then
                CboBra.Text = DtBRa.Rows(B)(0)
                Exit For
            End If
        Next

        ' A is never assigned in this method and keeps its default of 0, so the Else branch runs
        ' and the branch picker starts hidden. RbtnJenis2_CheckedChanged shows it again.
        If A > 1 Then
            CboBra.Visible = True
            Label1.Visible = True
        Else
            CboBra.Visible = False
            Label1.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Collapses or expands the criteria group box. It uses the height to tell the state: 30 means
    ''' collapsed. The viewer's top padding moves with it (130 expanded, 44 collapsed), so the
    ''' report is not drawn under the box.
    ''' </summary>
    Private Sub Lblmin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lblmin.Click
        If UltraGroupBox1.Height = 30 Then
            UltraGroupBox1.Height = 122
            Lblmin.Text = "-"
            CRptV.DockPadding.Top = 130
        Else
            Lblmin.Text = "+"
            UltraGroupBox1.Height = 30
            CRptV.DockPadding.Top = 44
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on MouseUp. A right click opens FrmAkj.FBrw's NIK list, seeded
    ''' with the current text, and the returned value replaces the box's contents.
    ''' </summary>
    Private Sub TBoxNik1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TBoxNik1.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            TBoxNik1.Text = FrmAkj.FBrw("nik", TBoxNik1.Text.Trim)
        End If
    End Sub

    ''' <summary>
    ''' F1 opens the same NIK list as a right click. Enter validates the NIK and then moves focus to
    ''' the preview button.
    ''' </summary>
    Private Sub TBoxNik1_Keyup(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TBoxNik1.KeyUp
        If e.KeyCode = Keys.F1 Then
            TBoxNik1.Text = FrmAkj.FBrw("nik", TBoxNik1.Text.Trim)
        End If

        If e.KeyCode = Keys.Enter Then
            ' An empty box skips the check and just moves focus to BtnPreview. A non-empty NIK not
            ' found for the current branch is flagged, cleared and refocused, and focus stays off
            ' the preview button.
            If Not TBoxNik1.Text.Trim = "" Then
                If Not FTampil1(TBoxNik1.Text.Trim) Then
                    ErrProv.SetError(TBoxNik1, "NIK tidak ketemu")
                    TBoxNik1.Text = ""
                    TBoxNik1.Focus()
                    Exit Sub
                End If
            End If
            BtnPreview.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when apk_pribadi has at least one row for this NIK in the branch held in
    ''' strgbra. It shows a wait cursor while the query runs and restores the default cursor before
    ''' returning.
    ''' </summary>
    Private Function FTampil1(ByVal strnik As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim cno As Integer
        Dim MyConA As New MySqlConnection
        MyConA = NorneMex1.F_con(strsvr, strusr, strpass, strdbpersonalia)
        Dim RdA As MySqlDataReader
        Dim SqlSC As String
        Dim strlvl As String = ""
        cno = 0
        FTampil1 = False

        ' The count is scoped to strgbra, so a NIK that exists only in another branch counts as
        ' not found. The roster preview's branch combo does not change this check.
        SqlSC = "select count(`NIK`) as jlh from `apk_pribadi` where `branch`=@branch and `nik` =@nik"
        Try
            MyConA.Open()
            Dim cmdS As New MySqlCommand(SqlSC, MyConA)
            cmdS.Parameters.AddWithValue("@branch", strgbra)
            cmdS.Parameters.AddWithValue("@nik", strnik)
            RdA = cmdS.ExecuteReader
            While RdA.Read
                ' count() always returns one row. The DBNull guard falls back to 0, so cno stays 0
                ' whenever nothing matches.
                cno = IIf(IsDBNull(RdA("jlh")), 0, RdA("jlh"))
            End While
            RdA.Close()
        Catch ex As Exception
            MessageBox.Show("Error code: " & ex.Message)
        End Try
        MyConA.Close()
        If cno > 0 Then
            FTampil1 = True
        End If
        Me.Cursor = Cursors.Default
    End Function

    Private Sub Btnexit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btnexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' RbtnJenis1 builds the single-applicant form from nine queries on one connection. RbtnJenis2
    ''' builds the roster for a branch. Each mode fills a new DSPersonalia, attaches it to a new
    ''' report object, and disposes the viewer's previous report.
    ''' </summary>
    Private Sub BtnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPreview.Click
        Dim Drr, Dr, Dr1, Dr21, X As DataRow
        ' Many report tables here hold one wide row. Repeating records are spread across column
        ' groups: record n goes into column base + (n - 1) for each field group, so each table's
        ' column layout fixes how many records fit.
        If RbtnJenis1.Checked = True Then
            Dim MyConA As New MySqlConnection
            Me.Cursor = Cursors.WaitCursor
            Dim SqlSC As String
            SqlSC = ""
            MyConA = NorneMex1.F_con(strsvr, strusr, strpass, strdbPersonalia)
            ' A new dataset on every click means a report already shown keeps its own data, and no
            ' rows carry over from an earlier preview.
            Dim DsPA1 As New DSPersonalia

            Dim STrrpt, strnik As String
            Dim strNama, strJab, sost, strTmpLahir, strSim, jnskr, strWarga, strKeturunan, strAgama As String
            Dim strAlamat, strTlpHp, strStsRmh, strNmHub, strNmHub2, strHubHub, strHubHub2, strAlmtHub, strAlmtHub2 As String
            Dim strHby, strPendThr, strRefensi, strPengSamp, strJmlHut, strMulKrj, strPenjSingkat, strPelamar, strStsKywn As String
            Dim strAwlKontrak, strAhrKontrak, strMskKrj As String
            Dim strMsPercb, strBranch, strDep, strJabatan, strLevel, strBagian As String
            Dim strIntv, strIntvKet, strKepPnrm, strPnrmKet As String
            Dim strLingkPek, strJnsPek, strKetKondisi, strKerjaShift, strAlsShift, strGantiRotasi, strAlsGanti As String
            Dim strLembur, strAlsLembur, strKerjaMalam, strAlsKerjaMlm, strJlnDaerah, strAlsJln, strTmpDaerah, strAlsDaerah As String
            Dim strNmAyah, strTmpAyah, strAlmtAyah, strTlpAyah As String
            Dim strNmIbu, strTmpIbu, strAlmtIbu, strTlpIbu As String
            Dim strNmSuami, strTmpSuami, strAlmtSuami, strTlpSuami As String
            Dim strNmIstri, strTmpIstri, strAlmtIstri, strTlpIstri As String
            Dim strNmAnak1, strTmpAnak1, strAlmtAnak1, strTlpAnak1 As String
            Dim strNmAnak2, strTmpAnak2, strAlmtAnak2, strTlpAnak2 As String
            Dim strNmAnak3, strTmpAnak3, strAlmtAnak3, strTlpAnak3 As String
            Dim strKtrAyah, strKtrIbu, strKtrSuami, strKtrIstri, strKtrAnak1, strKtrAnak2, strKtrAnak3 As String
            Dim strPendAyah, strPendIbu, strPendSuami, strPendIstri, strPendAnak1, strPendAnak2, strPendAnak3 As String
            Dim strJlhKLk, strJlhALk, strJlhKPr, strJlhAPr As String
            Dim strPend, strDrPen, strSampPen, strNmPend, strLt, strJurusan, strIpk As String
            Dim strKursus, strDrKur, strSampKur, strNmKursus, strCdJurusan, strKeterangan As String
            Dim strBahasa, strMembaca, strBerbicara, strMenulis As String
            Dim strSkill, strKetSkill As String
            Dim strNmCom, strDrPek, strSampP, strUsaha, strJabAk, strGajP, strGajAk, strTugAk, strAlsK As String
            Dim strNmRef, strAlmtRef, strJabRef As String
            Dim strNmSdr, strJkSdr, strThnLhr, strJabSdr, strPendSdr, strPekSdr As String
            Dim strNmKel, strPekKel, strJabKel, strHubungan As String
            Dim strNmOrg, strDari, strSampai, strAlmtOrg, strTelepon, strJnsOrg, strJabOrg As String
            Dim cno As Integer
            ' The NIK comes from the text box as it is now, trimmed. Every query below pairs it
            ' with strgbra, so only data for the current branch is printed.
            strnik = TBoxNik1.Text.Trim
            Dim TglLahir, TglAwlKontrak, TglAhrKontrak, TglMskKrj As Date
            Dim TglAyah, TglIbu, TglSuami, TglIstri, TglAnak1, TglAnak2, TglAnak3 As Date
            Try
            MyConA.Open()

            ' Pulls the personal, family, contract, placement, interview and working-conditions
            ' fields in one statement. DISTINCT only removes rows that match in every column, so
            ' duplicate NIK rows that differ in any field still come back separately.
            SqlSC = "select distinct `namek`,`tmplahir`,`jns_kl`,`agama`,`keturunan`,`tgl_lhr`,`warga_type`,`no_ktp`, `no_SIM`, `sts_kawin`, `alamat`, `tlp_hp`, `sts_rmh`, `hby`, `pend_thr`, `gelar`, `refensi`, `nm_hub`, `hub_hub`, `almt_hub`, `nm_hub2`, `hub_hub2`, `almt_hub2`,`lingk_pekerjaan`, `jns_pek`, `ket_kondisi`, `kerja_shift`, `alasan_shift`, `ganti_rotasi`, `alasan_ganti`, `lembur`," & _
                "`alasan_lembur`, `kerja_malam`, `alasan_kerjamlm`, `jln_daerah`," & _
                "`alasan_jln`, `tmp_daerah`, `alasan_daerah`, `nm_ayah`, `tmplhr_ayah`, `tglhr_ayah`, `almt_ayah`, `tlp_ayah`, `nm_ibu`, `tmplhr_ibu`," & _
                "`tglhr_ibu`, `almt_ibu`, `tlp_ibu`, `nm_suami`, `tmplhr_suami`, `tglhr_suami`, `almt_suami`, `tlp_suami`, `nm_istri` , `tmplhr_istri`, " & _
                "`tglhr_istri`, `almt_istri`, `telp_istri`, `nm_anak1`, `tmplhr_anak1` ,`tglhr_anak1`, `almt_anak1`, `tlp_anak1`, `nm_anak2`, `tmplhr_anak2`, " & _
                "`tglhr_anak2` , `almt_anak2`, `tlp_anak2`, `nm_anak3`, `tmplhr_anak3`, `tglhr_anak3`, `almt_anak3`, `tlp_anak3`," & _
                "`peng_samp`, `jml_hut`, `mul_krj`, `penj_singkat`," & _
                "`pelamar`, `sts_kywn` ,`tglawl_kontrak`, `tglahr_kontrak`, `ms_percb`, `cd_branch`, `cd_dep` ," & _
                "`cd_jab`, `cd_level`, `cd_bagian` ,`tgl_mskkrj` ," & _
                "`intv`, `intv_ket`, `kep_pnrm`,pnrm_ket," & _
                "`keturunan_ayah`,`keturunan_ibu`,`keturunan_suami`,`keturunan_istri`,`keturunan_anak1`,`keturunan_anak2`,`keturunan_anak3`," & _
                "`pendidikan_ayah`,`pendidikan_ibu`,`pendidikan_suami`,`pendidikan_istri`,`pendidikan_anak1`,`pendidikan_anak2`,`pendidikan_anak3`," & _
                "`jlh_k_lk`,`jlh_a_lk`,`jlh_k_pr`,`jlh_a_pr` " & _
                "from `apk_pribadi`  where `nik` = @nik " & _
                "and `branch`=@branch"
            Dim CmdX As New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            Dim RdX As MySqlDataReader = CmdX.ExecuteReader
            ' Clearing and then seeding exactly one empty row in DtAkjLain, DtAkjIsi, DtAkjKer and
            ' DtAkjKel lets every later step write into Rows(0). That includes the queries further
            ' down, which add to the same rows.
            DsPA1.Tables("DtAkJIden").Clear()
            DsPA1.Tables("DtAkjLain").Clear()
            cno = 0


            Dr = DsPA1.Tables("DtAkjLain").NewRow
            DsPA1.Tables("DtAkjLain").Rows.Add(Dr)

            DsPA1.Tables("DtAkjisi").Clear()
            Dr1 = DsPA1.Tables("DtAkjIsi").NewRow
            DsPA1.Tables("DtAkjIsi").Rows.Add(Dr1)
            DsPA1.Tables("DtAkjKer").Clear()
            Dr21 = DsPA1.Tables("DtAkjKer").NewRow
            DsPA1.Tables("DtAkjKer").Rows.Add(Dr21)

            DsPA1.Tables("DtAkjKel").Clear()
            Drr = DsPA1.Tables("DtAkjKel").NewRow
            DsPA1.Tables("DtAkjKel").Rows.Add(Drr)

            ' Each pass adds one row to DtAkJIden but overwrites the single seeded rows of the
            ' other tables. With several matching rows, those tables end up holding the last row's
            ' values. With no matching row, they stay as empty seeded rows.
            While RdX.Read
                strNama = IIf(IsDBNull(RdX("namek")), "", RdX("namek"))

                strJab = IIf(IsDBNull(RdX("cd_jab")), "", RdX("cd_jab"))
                sost = IIf(IsDBNull(RdX("sts_kawin")), "", RdX("sts_kawin"))
                strTmpLahir = IIf(IsDBNull(RdX("tmplahir")), "", RdX("tmplahir"))
                ' A NULL birth date prints as the current moment rather than as a blank. The
                ' father, mother, spouse and children dates below follow the same rule.
                TglLahir = IIf(IsDBNull(RdX("tgl_lhr")), Now, RdX("tgl_lhr"))
                strSim = IIf(IsDBNull(RdX("no_SIM")), "", RdX("no_SIM"))
                jnskr = IIf(IsDBNull(RdX("jns_kl")), "", RdX("jns_kl"))

                strWarga = IIf(IsDBNull(RdX("warga_type")), "", RdX("warga_type"))
                strKeturunan = IIf(IsDBNull(RdX("keturunan")), "", RdX("keturunan"))
                strAgama = IIf(IsDBNull(RdX("agama")), "", RdX("agama"))

                strAlamat = IIf(IsDBNull(RdX("alamat")), "", RdX("alamat"))
                strTlpHp = IIf(IsDBNull(RdX("tlp_hp")), "", RdX("tlp_hp"))
                strStsRmh = IIf(IsDBNull(RdX("sts_rmh")), "", RdX("sts_rmh"))
                strNmHub = IIf(IsDBNull(RdX("nm_hub")), "", RdX("nm_hub"))
                strNmHub2 = IIf(IsDBNull(RdX("nm_hub2")), "", RdX("nm_hub2"))

                strHubHub = IIf(IsDBNull(RdX("hub_hub")), "", RdX("hub_hub"))

                strHubHub2 = IIf(IsDBNull(RdX("hub_hub2")), "", RdX("hub_hub2"))
                strAlmtHub = IIf(IsDBNull(RdX("almt_hub")), "", RdX("almt_hub"))
                strAlmtHub2 = IIf(IsDBNull(RdX("almt_hub2")), "", RdX("almt_hub2"))


                strHby = IIf(IsDBNull(RdX("hby")), "", RdX("hby"))
                strPendThr = IIf(IsDBNull(RdX("pend_thr")), "", RdX("pend_thr"))

                strRefensi = IIf(IsDBNull(RdX("refensi")), "", RdX("refensi"))
                strPengSamp = IIf(IsDBNull(RdX("peng_samp")), "", RdX("peng_samp"))
                strJmlHut = IIf(IsDBNull(RdX("jml_hut")), "", RdX("jml_hut"))
                strMulKrj = IIf(IsDBNull(RdX("mul_krj")), "", RdX("mul_krj"))
                strPenjSingkat = IIf(IsDBNull(RdX("penj_singkat")), "", RdX("penj_singkat"))
                strPelamar = IIf(IsDBNull(RdX("pelamar")), "", RdX("pelamar"))
                strStsKywn = IIf(IsDBNull(RdX("sts_kywn")), "", RdX("sts_kywn"))

                ' The flag is set to "1" only after the conversion succeeds. If the stored value
                ' cannot become a Date, the flag stays "" and column 2 of DtAkjIsi is left unset,
                ' not filled with a stale date.
                strAwlKontrak = ""
                Try
                    TglAwlKontrak = IIf(IsDBNull(RdX("tglawl_kontrak")), Now, RdX("tglawl_kontrak"))
                    strAwlKontrak = "1"
                Catch ex As Exception

                End Try
                strAhrKontrak = ""
                Try
                    TglAhrKontrak = IIf(IsDBNull(RdX("tglahr_kontrak")), Now, RdX("tglahr_kontrak"))
                    strAhrKontrak = "1"
                Catch ex As Exception

                End Try
                strMsPercb = IIf(IsDBNull(RdX("ms_percb")), "", RdX("ms_percb"))
                strBranch = IIf(IsDBNull(RdX("cd_branch")), "", RdX("cd_branch"))
                strDep = IIf(IsDBNull(RdX("cd_dep")), "", RdX("cd_dep"))
                strJabatan = IIf(IsDBNull(RdX("cd_jab")), "", RdX("cd_jab"))
                strLevel = IIf(IsDBNull(RdX("cd_level")), "", RdX("cd_level"))
                strBagian = IIf(IsDBNull(RdX("cd_bagian")), "", RdX("cd_bagian"))
                strMskKrj = ""
                Try
                    strMskKrj = "1"
                    TglMskKrj = IIf(IsDBNull(RdX("tgl_mskkrj")), Now, RdX("tgl_mskkrj"))
                Catch ex As Exception
                End Try
                strIntv = IIf(IsDBNull(RdX("intv")), "", RdX("intv"))
                strIntvKet = IIf(IsDBNull(RdX("intv_ket")), "", RdX("intv_ket"))
                strKepPnrm = IIf(IsDBNull(RdX("kep_pnrm")), "", RdX("kep_pnrm"))
                strPnrmKet = IIf(IsDBNull(RdX("pnrm_ket")), "", RdX("pnrm_ket"))


                ' Turns the stored jabatan code into its name using DtJab. If nothing matches, or
                ' the lookup table is empty because a load query failed, the raw code is printed.
                If Not strJab.Trim = "" Then
                    For Each X In DtJab.Rows
                        If X(1).ToString.Trim = strJab.Trim Then
                            strJab = X(0)
                            Exit For
                        End If
                    Next
                End If

                If Not strDep.Trim = "" Then
                    For Each X In DtDep.Rows
                        If X(1).ToString.Trim = strDep.Trim Then
                            strDep = X(0)
                            Exit For
                        End If
                    Next
                End If
                ' strJabatan comes from the same cd_jab column as strJab and is resolved the same
                ' way. It goes to the placement table, while strJab goes to the identity row.
                If Not strJabatan.Trim = "" Then
                    For Each X In DtJab.Rows
                        If X(1).ToString.Trim = strJabatan.Trim Then
                            strJabatan = X(0)
                            Exit For
                        End If
                    Next
                End If
                If Not strBagian.Trim = "" Then
                    For Each X In DtBag.Rows
                        If X(1).ToString.Trim = strBagian.Trim Then
                            strBagian = X(0)
                            Exit For
                        End If
                    Next
                End If

                If Not strLevel.Trim = "" Then
                    For Each X In DtLevel.Rows
                        If X(1).ToString.Trim = strLevel.Trim Then
                            strLevel = X(0)
                            Exit For
                        End If
                    Next
                End If

                ' Branch codes are resolved against DtBRa, so a record whose code matches a loaded
                ' branch prints that branch's name. Codes that match nothing print as they are.
                If Not strBranch.Trim = "" Then
                    For Each X In DtBRa.Rows
                        If X(1).ToString.Trim = strBranch.Trim Then
                            strBranch = X(0)
                            Exit For
                        End If
                    Next
                End If
                strLingkPek = IIf(IsDBNull(RdX("lingk_pekerjaan")), "", RdX("lingk_pekerjaan"))
                strJnsPek = IIf(IsDBNull(RdX("jns_pek")), "", RdX("jns_pek"))
                strKetKondisi = IIf(IsDBNull(RdX("ket_kondisi")), "", RdX("ket_kondisi"))
                strKerjaShift = IIf(IsDBNull(RdX("kerja_shift")), "", RdX("kerja_shift"))
                strAlsShift = IIf(IsDBNull(RdX("alasan_shift")), "", RdX("alasan_shift"))
                strGantiRotasi = IIf(IsDBNull(RdX("ganti_rotasi")), "", RdX("ganti_rotasi"))
                strAlsGanti = IIf(IsDBNull(RdX("alasan_ganti")), "", RdX("alasan_ganti"))
                strLembur = IIf(IsDBNull(RdX("lembur")), "", RdX("lembur"))
                strAlsLembur = IIf(IsDBNull(RdX("alasan_lembur")), "", RdX("alasan_lembur"))
                strKerjaMalam = IIf(IsDBNull(RdX("kerja_malam")), "", RdX("kerja_malam"))
                strAlsKerjaMlm = IIf(IsDBNull(RdX("alasan_kerjamlm")), "", RdX("alasan_kerjamlm"))
                strJlnDaerah = IIf(IsDBNull(RdX("jln_daerah")), "", RdX("jln_daerah"))
                strAlsJln = IIf(IsDBNull(RdX("alasan_jln")), "", RdX("alasan_jln"))
                strTmpDaerah = IIf(IsDBNull(RdX("tmp_daerah")), "", RdX("tmp_daerah"))
                strAlsDaerah = IIf(IsDBNull(RdX("alasan_daerah")), "", RdX("alasan_daerah"))

                strNmAyah = IIf(IsDBNull(RdX("nm_ayah")), "", RdX("nm_ayah"))
                strTmpAyah = IIf(IsDBNull(RdX("tmplhr_ayah")), "", RdX("tmplhr_ayah"))
                TglAyah = IIf(IsDBNull(RdX("tglhr_ayah")), Now, RdX("tglhr_ayah"))
                strAlmtAyah = IIf(IsDBNull(RdX("almt_ayah")), "", RdX("almt_ayah"))
                strTlpAyah = IIf(IsDBNull(RdX("tlp_ayah")), "", RdX("tlp_ayah"))

                strNmIbu = IIf(IsDBNull(RdX("nm_ibu")), "", RdX("nm_ibu"))
                strTmpIbu = IIf(IsDBNull(RdX("tmplhr_ibu")), "", RdX("tmplhr_ibu"))
                TglIbu = IIf(IsDBNull(RdX("tglhr_ibu")), Now, RdX("tglhr_ibu"))
                strAlmtIbu = IIf(IsDBNull(RdX("almt_ibu")), "", RdX("almt_ibu"))
                strTlpIbu = IIf(IsDBNull(RdX("tlp_ibu")), "", RdX("tlp_ibu"))

                strNmSuami = IIf(IsDBNull(RdX("nm_suami")), "", RdX("nm_suami"))
                strTmpSuami = IIf(IsDBNull(RdX("tmplhr_suami")), "", RdX("tmplhr_suami"))
                TglSuami = IIf(IsDBNull(RdX("tglhr_suami")), Now, RdX("tglhr_suami"))
                strAlmtSuami = IIf(IsDBNull(RdX("almt_suami")), "", RdX("almt_suami"))
                strTlpSuami = IIf(IsDBNull(RdX("tlp_suami")), "", RdX("tlp_suami"))

                strNmIstri = IIf(IsDBNull(RdX("nm_istri")), "", RdX("nm_istri"))
                strTmpIstri = IIf(IsDBNull(RdX("tmplhr_istri")), "", RdX("tmplhr_istri"))
                TglIstri = IIf(IsDBNull(RdX("tglhr_istri")), Now, RdX("tglhr_istri"))
                strAlmtIstri = IIf(IsDBNull(RdX("almt_istri")), "", RdX("almt_istri"))
                strTlpIstri = IIf(IsDBNull(RdX("telp_istri")), "", RdX("telp_istri"))
                strNmAnak1 = IIf(IsDBNull(RdX("nm_anak1")), "", RdX("nm_anak1"))
                strTmpAnak1 = IIf(IsDBNull(RdX("tmplhr_anak1")), "", RdX("tmplhr_anak1"))
                TglAnak1 = IIf(IsDBNull(RdX("tglhr_anak1")), Now, RdX("tglhr_anak1"))
                strAlmtAnak1 = IIf(IsDBNull(RdX("almt_anak1")), "", RdX("almt_anak1"))
                strTlpAnak1 = IIf(IsDBNull(RdX("tlp_anak1")), "", RdX("tlp_anak1"))

                strNmAnak2 = IIf(IsDBNull(RdX("nm_anak2")), "", RdX("nm_anak2"))
                strTmpAnak2 = IIf(IsDBNull(RdX("tmplhr_anak2")), "", RdX("tmplhr_anak2"))
                TglAnak2 = IIf(IsDBNull(RdX("tglhr_anak2")), Now, RdX("tglhr_anak2"))
                strAlmtAnak2 = IIf(IsDBNull(RdX("almt_anak2")), "", RdX("almt_anak2"))
                strTlpAnak2 = IIf(IsDBNull(RdX("tlp_anak2")), "", RdX("tlp_anak2"))

                strNmAnak3 = IIf(IsDBNull(RdX("nm_anak3")), "", RdX("nm_anak3"))
                strTmpAnak3 = IIf(IsDBNull(RdX("tmplhr_anak3")), "", RdX("tmplhr_anak3"))
                TglAnak3 = IIf(IsDBNull(RdX("tglhr_anak3")), Now, RdX("tglhr_anak3"))
                strAlmtAnak3 = IIf(IsDBNull(RdX("almt_anak3")), "", RdX("almt_anak3"))
                strTlpAnak3 = IIf(IsDBNull(RdX("tlp_anak3")), "", RdX("tlp_anak3"))

                strKtrAyah = IIf(IsDBNull(RdX("keturunan_ayah")), "", RdX("keturunan_ayah"))
                strKtrIbu = IIf(IsDBNull(RdX("keturunan_ibu")), "", RdX("keturunan_ibu"))
                strKtrSuami = IIf(IsDBNull(RdX("keturunan_suami")), "", RdX("keturunan_suami"))
                strKtrIstri = IIf(IsDBNull(RdX("keturunan_istri")), "", RdX("keturunan_istri"))
                strKtrAnak1 = IIf(IsDBNull(RdX("keturunan_anak1")), "", RdX("keturunan_anak1"))
                strKtrAnak2 = IIf(IsDBNull(RdX("keturunan_anak2")), "", RdX("keturunan_anak2"))
                strKtrAnak3 = IIf(IsDBNull(RdX("keturunan_anak3")), "", RdX("keturunan_anak3"))
                strPendAyah = IIf(IsDBNull(RdX("pendidikan_ayah")), "", RdX("pendidikan_ayah"))
                strPendIbu = IIf(IsDBNull(RdX("pendidikan_ibu")), "", RdX("pendidikan_ibu"))
                strPendSuami = IIf(IsDBNull(RdX("pendidikan_suami")), "", RdX("pendidikan_suami"))
                strPendIstri = IIf(IsDBNull(RdX("pendidikan_istri")), "", RdX("pendidikan_istri"))
                strPendAnak1 = IIf(IsDBNull(RdX("pendidikan_anak1")), "", RdX("pendidikan_anak1"))
                strPendAnak2 = IIf(IsDBNull(RdX("pendidikan_anak2")), "", RdX("pendidikan_anak2"))
                strPendAnak3 = IIf(IsDBNull(RdX("pendidikan_anak3")), "", RdX("pendidikan_anak3"))
                strJlhKLk = IIf(IsDBNull(RdX("jlh_k_lk")), "", RdX("jlh_k_lk"))
                strJlhALk = IIf(IsDBNull(RdX("jlh_a_lk")), "", RdX("jlh_a_lk"))
                strJlhKPr = IIf(IsDBNull(RdX("jlh_k_pr")), "", RdX("jlh_k_pr"))
                strJlhAPr = IIf(IsDBNull(RdX("jlh_a_pr")), "", RdX("jlh_a_pr"))
                ' Gender code "1" prints as L and "2" as P. Any other value, including "", passes
                ' through unchanged.
                Select Case jnskr
                    Case "1"
                        jnskr = "L"
                    Case "2"
                        jnskr = "P"
                End Select

                ' Column 2 of the identity row is never written and stays DBNull. Columns 0–1 and
                ' 3–23 take the NIK, position, name, birth data, and contact and personal fields.
                Dr = DsPA1.Tables("DtAkJIden").NewRow()
                ' Right-aligns the NIK in a 10-character field. For example, "12345" becomes five
                ' spaces followed by 12345, and a 12-character NIK keeps only its last 10
                ' characters.
                Dr(0) = Strings.Right(Space(10) + strnik, 10)
                Dr(1) = strJab
                Dr(3) = strNama
                Dr(4) = strTmpLahir
                Dr(5) = TglLahir
                Dr(6) = sost
                Dr(7) = strSim
                Dr(8) = jnskr
                Dr(9) = strWarga
                Dr(10) = strKeturunan
                Dr(11) = strAgama
                Dr(12) = strAlamat
                Dr(13) = strTlpHp
                Dr(14) = strStsRmh
                Dr(15) = strNmHub
                Dr(16) = strNmHub2
                Dr(17) = strHubHub
                Dr(18) = strHubHub2
                Dr(19) = strAlmtHub
                Dr(20) = strAlmtHub2
                Dr(21) = strHby
                Dr(22) = strPendThr
                Dr(23) = strRefensi
                DsPA1.Tables("DtAkJIden").Rows.Add(Dr)

                ' These four values overwrite the single seeded row each pass. Setting Dr to
                ' Nothing afterwards keeps later code from reusing this reference by mistake.
                Dr = DsPA1.Tables("DtAkjLain").Rows(0)
                Dr(0) = strPengSamp
                Dr(1) = strJmlHut
                Dr(2) = strMulKrj
                Dr(3) = strPenjSingkat
                Dr = Nothing

                Dr1 = DsPA1.Tables("DtAkjIsi").Rows(0)
                Dr1(0) = strPelamar
                Dr1(1) = strStsKywn
                ' The contract start, contract end and start-of-work dates are written only when
                ' their flag is "1". Otherwise the report column keeps DBNull.
                If Not strAwlKontrak = "" Then Dr1(2) = TglAwlKontrak
                If Not strAhrKontrak = "" Then Dr1(3) = TglAhrKontrak
                Dr1(4) = ""
                Dr1(5) = strBranch
                Dr1(6) = strBagian
                Dr1(7) = strJabatan
                Dr1(8) = strDep
                Dr1(9) = strIntv
                Dr1(10) = strIntvKet
                Dr1(11) = strKepPnrm
                Dr1(12) = strPnrmKet
                If Not strMskKrj = "" Then Dr1(13) = TglMskKrj
                Dr1 = Nothing


                ' cno is still 0 at this point, so cno - 1 + 70 is 69. The fifteen
                ' working-condition fields fill columns 69 to 83, after the experience block
                ' (0–59) and the reference block (60–68).
                Dr21 = DsPA1.Tables("DtAkjKer").Rows(0)
                Dr21(cno - 1 + 70) = strLingkPek
                Dr21(cno - 1 + 70 + 1) = strJnsPek
                Dr21(cno - 1 + 70 + 2) = strKetKondisi
                Dr21(cno - 1 + 70 + 3) = strKerjaShift
                Dr21(cno - 1 + 70 + 4) = strAlsShift
                Dr21(cno - 1 + 70 + 5) = strGantiRotasi
                Dr21(cno - 1 + 70 + 6) = strAlsGanti
                Dr21(cno - 1 + 70 + 7) = strLembur
                Dr21(cno - 1 + 70 + 8) = strAlsLembur
                Dr21(cno - 1 + 70 + 9) = strKerjaMalam
                Dr21(cno - 1 + 70 + 10) = strAlsKerjaMlm
                Dr21(cno - 1 + 70 + 11) = strJlnDaerah
                Dr21(cno - 1 + 70 + 12) = strAlsJln
                Dr21(cno - 1 + 70 + 13) = strTmpDaerah
                Dr21(cno - 1 + 70 + 14) = strAlsDaerah
                Dr21 = Nothing

                Drr = DsPA1.Tables("DtAkjKel").Rows(0)
                ' Columns 0 to 6 describe the father. Column 5 is always written as "", and column
                ' 6 joins address and phone with " / ", so a father with neither prints just " /
                ' ".
                Drr(0) = strNmAyah
                Drr(1) = strTmpAyah
                Drr(2) = TglAyah
                Drr(3) = strKtrAyah
                Drr(4) = strPendAyah
                Drr(5) = ""
                Drr(6) = strAlmtAyah + " / " + strTlpAyah
                ' Columns 7 to 13 hold one spouse. An empty husband name picks the wife's fields;
                ' any husband name wins even when a wife name is also stored.
                If strNmSuami = "" Then
                    Drr(7) = strNmIstri
                    Drr(8) = strTmpIstri
                    Drr(9) = TglIstri
                    Drr(10) = strKtrIstri
                    Drr(11) = strPendIstri
                    Drr(12) = ""
                    Drr(13) = strAlmtIstri + " / " + strTlpIstri
                Else
                    Drr(7) = strNmSuami
                    Drr(8) = strTmpSuami
                    Drr(9) = TglSuami
                    Drr(10) = strKtrSuami
                    Drr(11) = strPendSuami
                    Drr(12) = ""
                    Drr(13) = strAlmtSuami + " / " + strTlpSuami
                End If
                Drr(14) = strNmIbu
                Drr(15) = strTmpIbu
                Drr(16) = TglIbu
                Drr(17) = strKtrIbu
                Drr(18) = strPendIbu
                Drr(19) = ""
                Drr(20) = strAlmtIbu + " / " + strTlpIbu
                ' The children are grouped by attribute, not by child: names in 21–23, places in
                ' 24–26, dates in 27–29, descent in 30–32, education in 33–35, blanks in 36–38,
                ' and address/phone in 39–41.
                Drr(21) = strNmAnak1
                Drr(22) = strNmAnak2
                Drr(23) = strNmAnak3
                Drr(24) = strTmpAnak1
                Drr(25) = strTmpAnak2
                Drr(26) = strTmpAnak3
                Drr(27) = TglAnak1
                Drr(28) = TglAnak2
                Drr(29) = TglAnak3
                Drr(30) = strKtrAnak1
                Drr(31) = strKtrAnak2
                Drr(32) = strKtrAnak3
                Drr(33) = strPendAnak1
                Drr(34) = strPendAnak2
                Drr(35) = strPendAnak3
                Drr(36) = ""
                Drr(37) = ""
                Drr(38) = ""
                Drr(39) = strAlmtAnak1 + " / " + strTlpAnak1
                Drr(40) = strAlmtAnak2 + " / " + strTlpAnak2
                Drr(41) = strAlmtAnak3 + " / " + strTlpAnak3
                ' Columns 42 to 45 take four stored counts as text, in the order jlh_k_lk,
                ' jlh_a_lk, jlh_k_pr, jlh_a_pr.
                Drr(42) = strJlhKLk
                Drr(43) = strJlhALk
                Drr(44) = strJlhKPr
                Drr(45) = strJlhAPr
                Drr = Nothing

            End While
            RdX.Close()

            ' Each formal-education record becomes one slot in the single DtAkjPFormal row. The
            ' table is cleared and seeded below before the reader is used.
            SqlSC = "Select distinct `pend`,`drpen`,`samppen`,`nm_pend`,`lt`,`jurusan`,`ipk`," & _
            "`line`  from apk_pformal where `nik`=@nik and `branch`=@branch  "
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            DsPA1.Tables("DtAkjPFormal").Clear()
            cno = 0
            Dr = DsPA1.Tables("DtAkjPFormal").NewRow
            DsPA1.Tables("DtAkjPFormal").Rows.Add(Dr)
            While RdX.Read
                strPend = IIf(IsDBNull(RdX("pend")), "", RdX("pend"))
                ' If is used here instead of IIf because it short-circuits. IIf would call
                ' GetInt32 even on a NULL column and throw. The integer result, or 0 for NULL, is
                ' stored as text in the String variable.
                strDrPen = If(IsDBNull(RdX("drpen")), 0, RdX.GetInt32("drpen"))
                strSampPen = If(IsDBNull(RdX("samppen")), 0, RdX.GetInt32("samppen"))
                strNmPend = IIf(IsDBNull(RdX("nm_pend")), "", RdX("nm_pend"))
                strLt = IIf(IsDBNull(RdX("lt")), "", RdX("lt"))
                strJurusan = IIf(IsDBNull(RdX("jurusan")), "", RdX("jurusan"))
                strIpk = IIf(IsDBNull(RdX("ipk")), "", RdX("ipk"))

                ' With cno counting from 1, each field owns eight columns: pend in 0–7, drpen in
                ' 8–15, and so on up to ipk in 48–55. For example, the third record writes columns
                ' 2, 10, 18, 26, 34, 42 and 50. A ninth record would start writing into the next
                ' group's first column.
                cno = cno + 1
                Dr = DsPA1.Tables("DtAkjPFormal").Rows(0)
                Dr(0 + ((cno - 1))) = strPend
                Dr(0 + ((cno - 1) + 8)) = strDrPen
                Dr(0 + ((cno - 1) + 16)) = strSampPen
                Dr(0 + ((cno - 1) + 24)) = strNmPend
                Dr(0 + ((cno - 1) + 32)) = strLt
                Dr(0 + ((cno - 1) + 40)) = strJurusan
                Dr(0 + ((cno - 1) + 48)) = strIpk
                Dr = Nothing
            End While
            RdX.Close()

            ' Courses fill six-column groups in one DtAkjPInFor row: kursus 0–5, drkur 6–11,
            ' sampkur 12–17, name 18–23, cd_jurusan 24–29, keterangan 30–35. The languages and
            ' skills that follow reuse the same row.
            SqlSC = "Select distinct `nik`,`kursus`,`drkur`,`sampkur`,`nm_pend`,`cd_jurusan`," & _
           "`keterangan` from apk_pinformal  where  `nik`=@nik and `branch`=@branch  "
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            DsPA1.Tables("DtAkjPInFor").Clear()
            Dr1 = DsPA1.Tables("DtAkjPInFor").NewRow
            DsPA1.Tables("DtAkjPInFor").Rows.Add(Dr1)
            cno = 0
            While RdX.Read
                strKursus = IIf(IsDBNull(RdX("kursus")), "", RdX("kursus"))
                ' The course years are read as 16-bit integers, with NULL turned into 0, using the
                ' same short-circuit If as for the education years.
                strDrKur = If(IsDBNull(RdX("drkur")), 0, RdX.GetInt16("drkur"))
                strSampKur = If(IsDBNull(RdX("sampkur")), 0, RdX.GetInt16("sampkur"))
                strNmKursus = IIf(IsDBNull(RdX("nm_pend")), "", RdX("nm_pend"))
                strCdJurusan = IIf(IsDBNull(RdX("cd_jurusan")), "", RdX("cd_jurusan"))
                strKeterangan = IIf(IsDBNull(RdX("keterangan")), "", RdX("keterangan"))
                cno = cno + 1
                Dr1 = DsPA1.Tables("DtAkjPInFor").Rows(0)
                Dr1(0 + ((cno - 1))) = strKursus
                Dr1(0 + ((cno - 1) + 6)) = strDrKur
                Dr1(0 + ((cno - 1) + 12)) = strSampKur
                Dr1(0 + ((cno - 1) + 18)) = strNmKursus
                Dr1(0 + ((cno - 1) + 24)) = strCdJurusan
                Dr1(0 + ((cno - 1) + 30)) = strKeterangan
                Dr1 = Nothing
            End While
            RdX.Close()
            ' The table is not cleared again here because the language and skill blocks continue
            ' writing into the course row seeded above.
            SqlSC = "Select distinct `nik`,`bahasa`,`membaca`,`berbicara`,`menulis`," & _
           "`line`  from apk_pbahasa  where  `nik`=@nik and `branch`=@branch  "
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            cno = 0
            While RdX.Read
                strBahasa = IIf(IsDBNull(RdX("bahasa")), "", RdX("bahasa"))
                strMembaca = IIf(IsDBNull(RdX("membaca")), "", RdX("membaca"))
                strBerbicara = IIf(IsDBNull(RdX("berbicara")), "", RdX("berbicara"))
                strMenulis = IIf(IsDBNull(RdX("menulis")), "", RdX("menulis"))
                cno = cno + 1
                Dr1 = DsPA1.Tables("DtAkjPInFor").Rows(0)
                ' Languages start at column 36 with three slots per field: bahasa 36–38, membaca
                ' 39–41, berbicara 42–44, menulis 45–47. For example, the second language writes
                ' columns 37, 40, 43 and 46.
                Dr1(0 + ((cno - 1) + (6 * 6))) = strBahasa
                Dr1(0 + ((cno - 1) + (6 * 6)) + 3) = strMembaca
                Dr1(0 + ((cno - 1) + (6 * 6)) + 6) = strBerbicara
                Dr1(0 + ((cno - 1) + (6 * 6)) + 9) = strMenulis
                Dr1 = Nothing
            End While
            RdX.Close()

            SqlSC = "Select distinct `nik`,`skill`,`keterangan`," & _
           "`line`  from apk_pkeahlian  where  `nik`=@nik and `branch`=@branch  "
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            cno = 0
            While RdX.Read
                strSkill = IIf(IsDBNull(RdX("skill")), "", RdX("skill"))
                strKetSkill = IIf(IsDBNull(RdX("keterangan")), "", RdX("keterangan"))
                cno = cno + 1
                Dr1 = DsPA1.Tables("DtAkjPInFor").Rows(0)
                ' Skills begin at 6×8 = 48, right after the language block: skill in 48–50 and
                ' keterangan in 51–53. For example, the third skill writes columns 50 and 53.
                Dr1(0 + ((cno - 1) + (6 * 8))) = strSkill
                Dr1(0 + ((cno - 1) + (6 * 8)) + 3) = strKetSkill
                Dr1 = Nothing
            End While
            RdX.Close()
            cno = 0
            ' cno is reset before this query. The working-condition block at 69–83 was placed
            ' while cno was 0 and is not affected by the counter used here.
            SqlSC = "Select distinct `nik`,`nm_com`,`drpek`,`samp_p`,`usaha`,`cd_jab`,`cd_jabak`, " & _
            "`gaj_p`,`gaj_ak`,`tug_ak`,`als_k`  from apkp_pengalaman a where `nik`=@nik and `branch`=@branch"
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            While RdX.Read
                strNmCom = IIf(IsDBNull(RdX("nm_com")), "", RdX("nm_com"))
                strDrPek = If(IsDBNull(RdX("drpek")), 0, RdX.GetInt16("drpek"))
                strSampP = If(IsDBNull(RdX("samp_p")), 0, RdX.GetInt16("samp_p"))
                strUsaha = IIf(IsDBNull(RdX("usaha")), "", RdX("usaha"))
                ' The raw cd_jab code goes into strJabatan without a name lookup. The resolved
                ' name written earlier is not affected, because it was already copied into
                ' DtAkjIsi.
                strJabatan = IIf(IsDBNull(RdX("cd_jab")), "", RdX("cd_jab"))
                strJabAk = IIf(IsDBNull(RdX("cd_jabak")), "", RdX("cd_jabak"))
                strGajP = If(IsDBNull(RdX("gaj_p")), 0, RdX.GetInt32("gaj_p"))
                strGajAk = If(IsDBNull(RdX("gaj_ak")), 0, RdX.GetInt32("gaj_ak"))
                strTugAk = IIf(IsDBNull(RdX("tug_ak")), "", RdX("tug_ak"))
                strAlsK = IIf(IsDBNull(RdX("als_k")), "", RdX("als_k"))
                cno = cno + 1
                Dr21 = DsPA1.Tables("DtAkjKer").Rows(0)
                ' Experience records use six-column groups in DtAkjKer: from 0–5, to 6–11, company
                ' 12–17, business 18–23, two position codes 24–35, two salaries 36–47, duties
                ' 48–53, reason 54–59. For example, the second job writes column 1, 7, 13 and so
                ' on.
                Dr21(0 + ((cno - 1)) + 0) = strDrPek
                Dr21(0 + ((cno - 1)) + 6) = strSampP
                Dr21(0 + ((cno - 1)) + 12) = strNmCom
                Dr21(0 + ((cno - 1)) + 18) = strUsaha
                Dr21(0 + ((cno - 1)) + 24) = strJabatan
                Dr21(0 + ((cno - 1)) + 30) = strJabAk
                Dr21(0 + ((cno - 1)) + 36) = strGajP
                Dr21(0 + ((cno - 1)) + 42) = strGajAk
                Dr21(0 + ((cno - 1)) + 48) = strTugAk
                Dr21(0 + ((cno - 1)) + 54) = strAlsK
                Dr21 = Nothing
            End While
            RdX.Close()

            SqlSC = "Select distinct `nik`,`nama`,`alamat`,`cd_jab`,`line` from apkp_refrensi where  `nik`=@nik and `branch`=@branch "
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            cno = 0
            While RdX.Read
                strNmRef = IIf(IsDBNull(RdX("nama")), "", RdX("nama"))
                strAlmtRef = IIf(IsDBNull(RdX("alamat")), "", RdX("alamat"))
                strJabRef = IIf(IsDBNull(RdX("cd_jab")), "", RdX("cd_jab"))
                cno = cno + 1
                Dr21 = DsPA1.Tables("DtAkjKer").Rows(0)
                ' References take three slots per field after the experience block: name 60–62,
                ' address 63–65, position code 66–68. This block ends just before the
                ' working-condition columns at 69.
                Dr21(0 + ((cno - 1)) + 60) = strNmRef
                Dr21(0 + ((cno - 1)) + 60 + 3) = strAlmtRef
                Dr21(0 + ((cno - 1)) + 60 + 6) = strJabRef
                Dr21 = Nothing
            End While
            RdX.Close()

            ' Siblings go into DtAkjKel row 0 from column 46, in four-slot groups: name 46–49,
            ' gender 50–53, age 54–57, education 58–61, occupation/position 62–65.
            SqlSC = "Select distinct `nik`,`nama`,`jns_kelamin`,`thn_lhr`,`cd_jab`,`cd_pend`, " & _
          "`pekerjaan`,`line`  from apkk_sdrkdg where `nik`=@nik and `branch`=@branch "
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            cno = 0
            strJabatan = ""

            While RdX.Read
                strNmSdr = IIf(IsDBNull(RdX("nama")), "", RdX("nama"))
                strJkSdr = IIf(IsDBNull(RdX("jns_kelamin")), "", RdX("jns_kelamin"))
                strThnLhr = IIf(IsDBNull(RdX("thn_lhr")), "", RdX("thn_lhr"))
                strJabSdr = IIf(IsDBNull(RdX("cd_jab")), "", RdX("cd_jab"))
                strPendSdr = IIf(IsDBNull(RdX("cd_pend")), "", RdX("cd_pend"))
                strPekSdr = IIf(IsDBNull(RdX("pekerjaan")), "", RdX("pekerjaan"))
                cno = cno + 1
                Dr21 = DsPA1.Tables("DtAkjKel").Rows(0)
                Dr21(0 + ((cno - 1)) + 46) = strNmSdr
                Dr21(0 + ((cno - 1)) + 46 + 4) = strJkSdr
                Try
                    ' The printed age is the current year minus the stored birth year. A birth
                    ' year 30 years back prints 30. A blank or non-numeric year makes
                    ' Integer.Parse throw, and the catch leaves that age column empty.
                    Dr21(0 + ((cno - 1)) + 46 + 8) = Now.Year - Integer.Parse(strThnLhr)
                Catch ex As Exception
                End Try
                Dr21(0 + ((cno - 1)) + 46 + 12) = strPendSdr

                ' Occupation and the raw position code are joined with " / ". Neither goes through
                ' a lookup table, so codes print as stored.
                Dr21(0 + ((cno - 1)) + 46 + 16) = strPekSdr + " / " + strJabSdr
                Dr21 = Nothing
            End While
            RdX.Close()

            ' Other relatives follow the siblings in DtAkjKel with three slots per field: name
            ' 66–68, occupation/position 69–71, relationship 72–74.
            SqlSC = "Select distinct `nik`,`nama`,`cd_jab`,`hubungan`,`pekerjaan`, " & _
          "`line`  from apkk_sdrknln where  `nik`=@nik and `branch`=@branch "
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            cno = 0
            While RdX.Read
                strNmKel = IIf(IsDBNull(RdX("nama")), "", RdX("nama"))
                strPekKel = IIf(IsDBNull(RdX("pekerjaan")), "", RdX("pekerjaan"))
                strJabKel = IIf(IsDBNull(RdX("cd_jab")), "", RdX("cd_jab"))
                strHubungan = IIf(IsDBNull(RdX("hubungan")), "", RdX("hubungan"))
                cno = cno + 1
                Dr21 = DsPA1.Tables("DtAkjKel").Rows(0)
                Dr21(0 + ((cno - 1)) + 66) = strNmKel
                Dr21(0 + ((cno - 1)) + 66 + 3) = strPekKel + " / " + strJabKel
                Dr21(0 + ((cno - 1)) + 66 + 6) = strHubungan
                Dr21 = Nothing
            End While
            RdX.Close()

            ' Organisation activities go into their own DtAkjAK table, cleared and seeded with one
            ' row. Slots of three per field: name 0–2, from 3–5, to 6–8, address and phone 9–11,
            ' type 12–14, position 15–17.
            SqlSC = "Select distinct `nik`,`nama`,`dari`,`sampai`,`alamat`,`cd_jab`,`telepon`,`jns_organisasi`,`line` from apk_kegiatan where `nik`=@nik and `branch`=@branch "
            CmdX = New MySqlCommand(SqlSC, MyConA)
            CmdX.Parameters.AddWithValue("@nik", strnik)
            CmdX.Parameters.AddWithValue("@branch", strgbra)
            RdX = CmdX.ExecuteReader
            DsPA1.Tables("DtAkjAK").Clear()
            cno = 0
            Dr = DsPA1.Tables("DtAkjAK").NewRow
            DsPA1.Tables("DtAkjAK").Rows.Add(Dr)
            While RdX.Read
                strNmOrg = IIf(IsDBNull(RdX("nama")), "", RdX("nama"))
                strDari = If(IsDBNull(RdX("dari")), 0, RdX.GetInt32("dari"))
                strSampai = If(IsDBNull(RdX("sampai")), 0, RdX.GetInt32("sampai"))
                strAlmtOrg = IIf(IsDBNull(RdX("alamat")), "", RdX("alamat"))
                ' A NULL phone falls back to 0, so the joined address field reads like "address ,
                ' 0" when no phone is stored.
                strTelepon = IIf(IsDBNull(RdX("telepon")), 0, RdX("telepon"))
                strJnsOrg = IIf(IsDBNull(RdX("jns_organisasi")), "", RdX("jns_organisasi"))
                strJabOrg = IIf(IsDBNull(RdX("cd_jab")), "", RdX("cd_jab"))
                cno = cno + 1
                Dr21 = DsPA1.Tables("DtAkjAK").Rows(0)
                Dr21(0 + ((cno - 1))) = strNmOrg
                Dr21(0 + ((cno - 1)) + 3) = strDari
                Dr21(0 + ((cno - 1)) + 6) = strSampai
                Dr21(0 + ((cno - 1)) + 9) = strAlmtOrg + " , " + strTelepon
                Dr21(0 + ((cno - 1)) + 12) = strJnsOrg
                Dr21(0 + ((cno - 1)) + 15) = strJabOrg
                Dr21 = Nothing
            End While
            RdX.Close()

            Catch myerror As Exception
                ' Any failure in the nine queries ends the click here, without building or showing
                ' a report, and the wait cursor is restored first. The Finally below still closes
                ' the connection on this path.
                MessageBox.Show("Error code " & myerror.Message)
                Me.Cursor = Cursors.Default
                Exit Sub
            Finally
                MyConA.Close()
            End Try


            Dim MyRptP As New RptFrmAkj
            ' The footer reads "Printed by: USER\", then the year with two-digit month and day,
            ' then "\" and the time. Hour, minute and second are padded, so 9:05:07 prints as
            ' 090507.
            STrrpt = "Printed by: " + strusr.ToUpper.Trim + "\" & Now.Year & Strings.Right("00" + Now.Month.ToString, 2) & Strings.Right("00" + Now.Day.ToString, 2) & "\" & Strings.Right("00" + Now.TimeOfDay.Hours.ToString, 2) & Strings.Right("00" + Now.TimeOfDay.Minutes.ToString, 2) & Strings.Right("00" + Now.TimeOfDay.Seconds.ToString, 2)
            ' The report gets the whole filled dataset. The printed-by stamp is passed separately
            ' as the "strprinted" report parameter.
            MyRptP.SetDataSource(DsPA1)
            MyRptP.SetParameterValue("strprinted", STrrpt)
            CRptV.Visible = True
            ' The viewer's previous report object is disposed before being replaced, unless it is
            ' the same object, so each preview does not leave the last one behind.
            If CRptV.ReportSource IsNot MyRptP AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = MyRptP
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If

            Me.Cursor = Cursors.Default
        End If

        ' The roster mode reads only the first table of person data, one row per NIK, and resolves
        ' codes to names with the same lookup tables as the single form.
        If RbtnJenis2.Checked Then

            Dim MyConA As New MySqlConnection
            Me.Cursor = Cursors.WaitCursor
            Dim SqlSC As String = ""
            Dim vbranch As String = ""
            Try
                ' Reads the code column of the combo's active row. If there is no active row, the
                ' exception is swallowed and vbranch stays "", which matches no branch in the
                ' filtered query.
                vbranch = CboBra.ActiveRow.Cells(1).Text
            Catch ex As Exception
            End Try
            MyConA = NorneMex1.F_con(strsvr, strusr, strpass, strdbPersonalia)
            Dim DsPA1 As New DSPersonalia

            Dim STrrpt, strnik, strNama, sost, strjk, strJla, strTg As String
            Dim strDep, strJab, strLevel, strBagian, strAlamat, strTlpHp As String
            Dim strNmSuami, strNmIstri, strTmpLahir, strBranch, strPelamar As String
            Dim strKelamin, strPasangan, strTglLahir, strdate As String
            Dim A As Integer

            Try
                MyConA.Open()
                ' "SMU" is the code of the "All Branch" row added in Load. It picks the query
                ' without a WHERE clause, so every branch is listed.
                If vbranch = "SMU" Then
                   ' jla counts how many of the three children's descent fields are non-empty. tg
                   ' adds 1 more when a wife name is present. For example, two children plus a
                   ' wife gives jla 2 and tg 3. A NULL field gives LENGTH NULL and so counts as 0.
                   SqlSC = "select a.`nik`, a.`nm_istri`, a. `tgl_mskkrj`, a. `branch`,a.`tgl_lhr`, a.`tmplahir`, a.`nm_suami`," & _
"a.`alamat`, a.`tlp_hp`,  " & _
"a.`namek`, a.`cd_dep`, a.`cd_jab`, a.`cd_level`, a.`cd_bagian` , " & _
"IF(LENGTH(a.`keturunan_anak1`)>0,1,0) + " & _
"IF(LENGTH(a.`keturunan_anak2`)>0,1,0) + " & _
"IF(LENGTH(a.`keturunan_anak3`)>0,1,0) AS jla," & _
"IF(LENGTH(a.`keturunan_anak1`)>0,1,0) + " & _
"IF(LENGTH(a.`keturunan_anak2`)>0,1,0) + " & _
"IF(LENGTH(a.`keturunan_anak3`)>0,1,0)+ " & _
"IF(LENGTH(a.`nm_istri`)>0,1,0) as tg, " & _
"a.`sts_kawin`,a.`jns_kl`,a.`pelamar`,a.`pph` " & _
                   "from `apk_pribadi` a  group by a.`nik`"

                Else
                   ' Same columns as the all-branch query, limited to the chosen branch code.
                   ' GROUP BY nik returns one row for each NIK.
                   SqlSC = "select a.`nik`, a.`tmplahir`,a. `tgl_mskkrj`, a. `tgl_lhr`, a. `branch`,a.`nm_istri`,a.`nm_suami`,a.`alamat`, " & _
"a.`tlp_hp`, " & _
"a.`namek`,a.`cd_dep`,a.`cd_jab`,a.`cd_level`,a.`cd_bagian`, " & _
"IF(LENGTH(a.`keturunan_anak1`)>0,1,0) + " & _
"IF(LENGTH(a.`keturunan_anak2`)>0,1,0) + " & _
"IF(LENGTH(a.`keturunan_anak3`)>0,1,0) AS jla," & _
"IF(LENGTH(a.`keturunan_anak1`)>0,1,0) + " & _
"IF(LENGTH(a.`keturunan_anak2`)>0,1,0) + " & _
"IF(LENGTH(a.`keturunan_anak3`)>0,1,0)+ " & _
"IF(LENGTH(a.`nm_istri`)>0,1,0) as tg, " & _
"a.`sts_kawin`,a.`jns_kl`,a.`pelamar`,a.`pph` " & _
                   "from `apk_pribadi` a" & _
            " where  a.`branch`=@branch group by a.`nik`"
                End If
                Dim CmdX As New MySqlCommand(SqlSC, MyConA)
                ' The @branch parameter is always added. The all-branch query has no placeholder
                ' for it, so there it has no effect.
                CmdX.Parameters.AddWithValue("@branch", vbranch)
                Dim RdX As MySqlDataReader = CmdX.ExecuteReader

                Dim cat As Long
                Dim tgl, tgl1 As Date

                ' One roster row is added for each NIK returned. The name, position, level and
                ' bagian are resolved here from the lookup tables filled in Load.
                While RdX.Read
                    strnik = IIf(IsDBNull(RdX("nik")), "", RdX("nik"))
                    strNama = IIf(IsDBNull(RdX("namek")), "", RdX("namek"))

                    sost = IIf(IsDBNull(RdX("sts_kawin")), "", RdX("sts_kawin"))
                    strjk = IIf(IsDBNull(RdX("jns_kl")), "", RdX("jns_kl"))
                    strJla = IIf(IsDBNull(RdX("jla")), "", RdX("jla"))
                    strTg = IIf(IsDBNull(RdX("tg")), "", RdX("tg"))
                    strDep = IIf(IsDBNull(RdX("cd_dep")), "", RdX("cd_dep"))
                    strJab = IIf(IsDBNull(RdX("cd_jab")), "", RdX("cd_jab"))
                    strLevel = IIf(IsDBNull(RdX("cd_level")), "", RdX("cd_level"))
                    strBagian = IIf(IsDBNull(RdX("cd_bagian")), "", RdX("cd_bagian"))

                    strAlamat = IIf(IsDBNull(RdX("alamat")), "", RdX("alamat"))
                    strTlpHp = IIf(IsDBNull(RdX("tlp_hp")), "", RdX("tlp_hp"))
                    strNmSuami = IIf(IsDBNull(RdX("nm_suami")), "", RdX("nm_suami"))
                    strNmIstri = IIf(IsDBNull(RdX("nm_istri")), "", RdX("nm_istri"))
                    strTmpLahir = IIf(IsDBNull(RdX("tmplahir")), "", RdX("tmplahir"))

                    ' A NULL birth date or start date falls back to the current moment, and that
                    ' moment then prints as the date.
                    tgl = IIf(IsDBNull(RdX("tgl_lhr")), Now, RdX("tgl_lhr"))
                    tgl1 = IIf(IsDBNull(RdX("tgl_mskkrj")), Now, RdX("tgl_mskKrj"))
                    strBranch = IIf(IsDBNull(RdX("branch")), "", RdX("branch"))
                    strPelamar = IIf(IsDBNull(RdX("pelamar")), "", RdX("pelamar"))

                    If Not strDep.Trim = "" Then
                        For Each X In DtDep.Rows
                            If X(1).ToString.Trim = strDep.Trim Then
                                strDep = X(0)
                                Exit For
                            End If
                        Next
                    End If

                    If Not strJab.Trim = "" Then
                        For Each X In DtJab.Rows
                            If X(1).ToString.Trim = strJab.Trim Then
                                strJab = X(0)
                                Exit For
                            End If
                        Next
                    End If

                    If Not strBagian.Trim = "" Then
                        For Each X In DtBag.Rows
                            If X(1).ToString.Trim = strBagian.Trim Then
                                strBagian = X(0)
                                Exit For
                            End If
                        Next
                    End If

                    If Not strLevel.Trim = "" Then
                        For Each X In DtLevel.Rows
                            If X(1).ToString.Trim = strLevel.Trim Then
                                strLevel = X(0)
                                Exit For
                            End If
                        Next
                    End If

                    ' Unlike the other lookups, this runs even for a blank code. A blank matches
                    ' only a DtBRa row whose code is also blank.
                    For A = 0 To DtBRa.Rows.Count - 1
                        If strBranch.Trim = DtBRa.Rows(A)(1).ToString.Trim Then
                            strBranch = DtBRa.Rows(A)(0)
                            Exit For
                        End If
                    Next

                    ' Only gender code "1" counts as L and uses the wife's name plus the tg count
                    ' (children plus wife). Every other code, including blank, prints as P, with
                    ' the husband's name and a count of 0.
                    If strjk = "1" Then
                        strKelamin = "L"
                        cat = CInt(strTg)
                        strPasangan = strNmIstri
                    Else
                        strKelamin = "P"
                        cat = CInt("0")
                        strPasangan = strNmSuami
                    End If


                    ' Builds a day/month/year text with zero-padded day and month. For example,
                    ' the 5th of March prints as 05/03 followed by the four-digit year.
                    strTglLahir = Strings.Right("00" & tgl.Day, 2) & "/" & Strings.Right("00" & tgl.Month, 2) & "/" & tgl.Year
                    strdate = Strings.Right("00" & tgl1.Day, 2) & "/" & Strings.Right("00" & tgl1.Month, 2) & "/" & tgl1.Year

                    ' Columns 0–14 and 16–18 of DtRekapAbsensi are filled, and column 15 is left
                    ' unset. Column 14 repeats the company name read in Load, and column 18 takes
                    ' pph directly, or "" when NULL.
                    Dr = DsPA1.Tables("DtRekapAbsensi").NewRow()
                    Dr(0) = strNama
                    Dr(1) = strnik
                    Dr(2) = strTmpLahir + "/" + strTglLahir
                    Dr(3) = strKelamin
                    Dr(4) = strAlamat + " / " + strTlpHp
                    Dr(5) = strDep
                    Dr(6) = strBagian
                    Dr(7) = strJab
                    Dr(8) = strLevel
                    Dr(9) = sost
                    Dr(10) = strJla
                    Dr(11) = strPasangan
                    Dr(12) = cat
                    Dr(13) = tgl1
                    Dr(14) = strcompany
                    Dr(16) = strBranch
                    Dr(17) = strPelamar
                    Dr(18) = IIf(IsDBNull(RdX("pph")), "", RdX("pph"))
                    DsPA1.Tables("DtRekapAbsensi").Rows.Add(Dr)
                End While
                RdX.Close()
            Catch myerror As Exception
                MessageBox.Show("Error code " & myerror.Message)
            End Try
            MyConA.Close()

            ' The roster uses RptRekapKaryawan with the same "strprinted" stamp format as the
            ' single form. The previous report is disposed before the new one is shown.
            Dim MyRptP As New RptRekapKaryawan
            STrrpt = "Printed by: " + strusr.ToUpper.Trim + "\" & Now.Year & Strings.Right("00" + Now.Month.ToString, 2) & Strings.Right("00" + Now.Day.ToString, 2) & "\" & Strings.Right("00" + Now.TimeOfDay.Hours.ToString, 2) & Strings.Right("00" + Now.TimeOfDay.Minutes.ToString, 2) & Strings.Right("00" + Now.TimeOfDay.Seconds.ToString, 2)

            MyRptP.SetDataSource(DsPA1)

            MyRptP.SetParameterValue("strprinted", STrrpt)
            CRptV.Visible = True

            If CRptV.ReportSource IsNot MyRptP AndAlso TypeOf CRptV.ReportSource Is IDisposable Then DirectCast(CRptV.ReportSource, IDisposable).Dispose()
            CRptV.ReportSource = MyRptP
            Me.Cursor = Cursors.Default
            If intfprint = 1 Then
                CRptV.ShowPrintButton = True
            Else
                CRptV.ShowPrintButton = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs whenever RbtnJenis2 is checked or unchecked, without testing Checked. It hides the NIK
    ''' input and shows the branch picker.
    ''' </summary>
    Private Sub RbtnJenis2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnJenis2.CheckedChanged
        LblLKNo.Visible = False
        TBoxNik1.Visible = False
        Label1.Visible = True
        CboBra.Visible = True
    End Sub

    ''' <summary>
    ''' The mirror of the handler above: it shows the NIK input and hides the branch picker each
    ''' time RbtnJenis1's checked state changes in either direction.
    ''' </summary>
    Private Sub RbtnJenis1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RbtnJenis1.CheckedChanged
        LblLKNo.Visible = True
        TBoxNik1.Visible = True
        Label1.Visible = False
        CboBra.Visible = False
    End Sub


End Class
