' Loads the data behind an employee record form and routes its toolbar commands. On load, the form
' sets the starting toolbar state and reads name/code lookup lists from two MySQL databases, a
' main one and a personnel one, into DataTables. It then binds those tables to grid combo boxes,
' fills the fixed choice lists and resets the many "old" snapshot fields to empty strings or
' today's date. The toolbar handler picks an action from the clicked tool's index: clear, save,
' delete, print or close. Each time the form is activated, focus goes back to the NIK text box.
Imports MySql.Data.MySqlClient

Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to True when the form loads.
    ''' </summary>
    Dim boobaru As Boolean
    Dim mySQL As String
    Dim myCommand As MySqlCommand
    ''' <summary>
    ''' Set to "AK" when the form loads.
    ''' </summary>
    Dim strformcode As String
    ''' <summary>
    ''' Filled from master_setup.kd_cbg_personalia for the current branch. If several rows match,
    ''' the last one read wins, and if none match, it keeps its earlier value.
    ''' </summary>
    Dim strkdpersonalia As String
    ''' <summary>
    ''' The snapshot fields below are form-level state. Load resets every string snapshot to "" and
    ''' every date snapshot to today, except OldStrPass, which load does not assign.
    ''' </summary>
    Dim OldStrNik, Oldstrnamek, oldstrtmplahir, OldsjnsKel, OldstrAgama, oldstrketurunan As String
    Dim oldwtype, oldskaos As String
    ''' <summary>
    ''' OldDTPTgl and oldstgl_mskkrj are reset to Now, which includes the time of day. The two
    ''' contract dates get Now.Date, which is midnight, so equality checks against date-only values
    ''' treat the two groups differently.
    ''' </summary>
    Dim OldDTPTgl, oldstglawl_kontrak, oldstglahr_kontrak, oldstgl_mskkrj As Date
    Dim oldsno_ktp, oldsno_SIM, oldssts_kawin, oldsalamat, oldstlp_hp As String
    Dim oldssts_rmh, oldshby, oldspend_thr, oldsgelar, oldsrefensi As String
    Dim oldsnm_hub, oldshub_hub, oldsalmt_hub As String
    Dim oldsnm_hub2, oldshub_hub2, oldsalmt_hub2 As String
    Dim oldslingk_pekerjaan, oldsjns_pek, oldsket_kondisi, oldskerja_shift As String
    Dim oldsalasan_shift, oldsganti_rotasi, oldsalasan_ganti, oldslembur As String
    Dim oldsalasan_lembur, oldskerja_malam, oldsalasan_kerjamlm, oldsjln_daerah As String
    Dim oldsalasan_jln, oldstmp_daerah, oldsalasan_daerah, oldsuku_ayah, oldpdd_ayah As String
    Dim oldsnm_ayah, oldstmplhr_ayah, oldsalmt_ayah, oldstlp_ayah, oldsnm_ibu As String
    Dim oldstmplhr_ibu, oldsalmt_ibu, oldstlp_ibu, oldsnm_suami, oldstmplhr_suami As String
    Dim oldsalmt_suami, oldstlp_suami, oldsnm_istri, oldsuku_ibu, oldpdd_ibu As String
    Dim oldstglhr_ayah, oldstglhr_ibu, oldstglhr_suami, oldstglhr_istri As Date
    Dim oldstglhr_anak1, oldstglhr_anak2, oldstglhr_anak3 As Date
    Dim oldsuku_suami, oldpdd_suami, oldsuku_istri, oldpdd_istri, oldstmplhr_istri As String
    Dim oldsalmt_istri, oldstelp_istri, oldsnm_anak1, oldstmplhr_anak1, oldsuku_anak1 As String
    Dim oldpdd_anak1, oldsalmt_anak1, oldstlp_anak1, oldsnm_anak2, oldstmplhr_anak2 As String
    Dim oldsuku_anak2, oldpdd_anak2, oldsalmt_anak2, oldstlp_anak2, oldsnm_anak3 As String
    Dim oldsuku_anak3, oldpdd_anak3, oldstmplhr_anak3, oldsalmt_anak3, oldstlp_anak3 As String
    Dim oldstrjlhklk, oldstrjlhalk, oldstrjlhkpr, oldstrjlhapr, oldspeng_samp As String
    Dim oldsjml_hut, oldsmul_krj, oldspenj_singkat, oldspelamar, oldssts_kywn, oldsms_percb As String
    Dim oldscd_branch, oldscd_dep, oldscd_jab, oldscd_bag, oldscd_level, oldsintv, oldsintv_ket, oldskep_pnrm, oldskep_pnrm_ket, oldscd_thr As String
    Dim Oldspph, Oldsnpwp, OldStrPass As String
    ''' <summary>
    ''' Both start as "0" at load, not as an empty string.
    ''' </summary>
    Dim strjht, strjp As String

    ''' <summary>
    ''' Declared WithEvents in this part of the class and given its two choices at load.
    ''' </summary>
    Friend WithEvents CBoxTHR As System.Windows.Forms.ComboBox


    Private Sub FrmAkj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strjkl As String
        ' Makes sure exactly one of the two radio buttons is checked. When rbtnjk1 is not checked,
        ' rbtnjk2 is forced on, so neither-checked becomes rbtnjk2.
        If rbtnjk1.Checked = True Then
            rbtnjk2.Checked = False
            strjkl = "1"
        Else
            rbtnjk2.Checked = True
            strjkl = "2"
            rbtnjk1.Checked = False

        End If

        ' Tools 1 and 2 (save and delete in the toolbar handler) always start disabled. Tool 3
        ' (print) is enabled only when NorneMexMod.intPreview or intPrint equals 1, and these
        ' flags are read right after this call.
        EMCorpuser1.F_frmrights(NorneMexMod.strgrp, "pkak")
        TbarM.Tools(1).SharedProps.Enabled = False
        TbarM.Tools(2).SharedProps.Enabled = False
        If (NorneMexMod.intPreview = 1 Or NorneMexMod.intPrint = 1) Then
            TbarM.Tools(3).SharedProps.Enabled = True
        Else
            TbarM.Tools(3).SharedProps.Enabled = False
        End If
        boobaru = True
        strformcode = "AK"
        ' The columns get no ColumnName, so the DataTable gives them default names. Every row
        ' below is filled by position, with index 0 as name and index 1 as code, so the order of
        ' the Add calls is what matters.
        Dim Dc, Dc1, Dc2, Dc3, Dc4, DC5, DC6, DC7, Dcpen1, DCpen2, DCjur1, DCjur2 As DataColumn
        Dc = New DataColumn()
        Dc1 = New DataColumn()
        Dc2 = New DataColumn()
        Dc3 = New DataColumn()
        Dc4 = New DataColumn()
        DC5 = New DataColumn()
        DC6 = New DataColumn()
        DC7 = New DataColumn()
        Dcpen1 = New DataColumn()
        DCpen2 = New DataColumn()
        DCjur1 = New DataColumn()
        DCjur2 = New DataColumn()

        DCjur1.Caption = "Nama"
        DCjur2.Caption = "Kode"
        DTjurusan.Columns.Add(DCjur1)
        DTjurusan.Columns.Add(DCjur2)

        Dcpen1.Caption = "Nama"
        DCpen2.Caption = "Kode"
        DtPend.Columns.Add(Dcpen1)
        DtPend.Columns.Add(DCpen2)

        ' The captions are set in a different order here, but Dc1 (Nama) is still added before Dc
        ' (Kode). DtCab therefore keeps the same name-then-code layout as the other tables.
        Dc.Caption = "Kode"
        Dc1.Caption = "Nama"
        DtCab.Columns.Add(Dc1)
        DtCab.Columns.Add(Dc)

        Dc2.Caption = "Kode"
        Dc3.Caption = "Nama"
        DtDep.Columns.Add(Dc3)
        DtDep.Columns.Add(Dc2)

        DC6.Caption = "Nama"
        DC7.Caption = "Kode"
        DtLevel.Columns.Add(DC6)
        DtLevel.Columns.Add(DC7)

        Dc4.Caption = "Nama"
        DC5.Caption = "Kode"
        DtJab.Columns.Add(Dc4)
        DtJab.Columns.Add(DC5)

        Dim DCBag1, DCBag2 As DataColumn
        DCBag1 = New DataColumn()
        DCBag2 = New DataColumn()
        DCBag1.Caption = "Nama"
        DCBag2.Caption = "Kode"
        DtBag.Columns.Add(DCBag1)
        DtBag.Columns.Add(DCBag2)

        ' The first connection goes to the main database, for branches, departments, sales levels
        ' and sections.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbMain)

        ' All four queries share one Try. An exception shows its message and skips the rest of the
        ' block, so later tables stay empty while earlier ones keep their rows. The connection is
        ' still closed after the Catch.
        Try
            Dim DR As MySqlDataReader
            Dim strkode, strnama As String
            Dim drrow As DataRow
            mycn.Open()

            mySQL = "select name, code from master_branch_all order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            DR = myCommand.ExecuteReader
            While DR.Read
                ' IIf evaluates both of its arguments. A DBNull field simply becomes "", so each
                ' row always gets two strings. For example, a branch with a NULL code is stored as
                ' its name plus "".
                strkode = IIf(IsDBNull(DR("code")), "", DR("code"))
                strnama = IIf(IsDBNull(DR("name")), "", DR("name"))
                drrow = Me.DtCab.NewRow()
                drrow(0) = strnama
                drrow(1) = strkode
                DtCab.Rows.Add(drrow)
            End While
            ' Each reader is closed before the next ExecuteReader on the same connection, because
            ' a MySqlConnection allows only one open reader at a time.
            DR.Close()

            mySQL = "select  name,code from master_department  order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            DR = myCommand.ExecuteReader
            While DR.Read
                strkode = IIf(IsDBNull(DR("code")), "", DR("code"))
                strnama = IIf(IsDBNull(DR("name")), "", DR("name"))
                drrow = Me.DtDep.NewRow()
                drrow(0) = strnama
                drrow(1) = strkode
                DtDep.Rows.Add(drrow)
            End While
            DR.Close()

            ' Unlike the other main-database lists, sales levels are limited to the current branch
            ' (NorneMexMod.strgbra) and sorted by code rather than by name.
            mySQL = "select  code,name from master_sales_level where branch=@branch order by code"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            DR = myCommand.ExecuteReader
            While DR.Read
                strkode = IIf(IsDBNull(DR("code")), "", DR("code"))
                strnama = IIf(IsDBNull(DR("name")), "", DR("name"))
                drrow = Me.DtLevel.NewRow()
                drrow(0) = strnama
                drrow(1) = strkode
                DtLevel.Rows.Add(drrow)
            End While
            DR.Close()

            mySQL = "select name, code from master_bagian order by name"
            myCommand = New MySqlCommand(mySQL, mycn)
            DR = myCommand.ExecuteReader
            While DR.Read
                strkode = IIf(IsDBNull(DR("code")), "", DR("code"))
                strnama = IIf(IsDBNull(DR("name")), "", DR("name"))
                drrow = Me.DtBag.NewRow()
                drrow(0) = strnama
                drrow(1) = strkode
                DtBag.Rows.Add(drrow)
            End While
            DR.Close()
        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        mycn.Close()
        ' The shared connection is reopened against the personnel database for the branch setup
        ' code and the position, school and major lists.
        mycn = NorneMex1.F_con(NorneMexMod.Strsvr, NorneMexMod.strusr, NorneMexMod.strpass, NorneMexMod.StrdbPersonalia)

        Try
            Dim DR As MySqlDataReader
            Dim DR1 As MySqlDataReader
            Dim strkode, strnama As String
            Dim drrow As DataRow
            mycn.Open()

            ' This query only sets strkdpersonalia and adds no rows to any table.
            mySQL = "select  kd_cbg_personalia from master_setup where `branch`=@branch"
            myCommand = New MySqlCommand(mySQL, mycn)
            myCommand.Parameters.AddWithValue("@branch", NorneMexMod.strgbra)
            DR = myCommand.ExecuteReader
            While DR.Read
                strkode = IIf(IsDBNull(DR("kd_cbg_personalia")), "", DR("kd_cbg_personalia"))
                strkdpersonalia = strkode
            End While
            DR.Close()

            mySQL = "select  code,name from master_jabatan  order by code"
            myCommand = New MySqlCommand(mySQL, mycn)
            ' DR1 is a separate variable, but the single-open-reader rule still holds, because DR
            ' was closed just before.
            DR1 = myCommand.ExecuteReader
            While DR1.Read
                strkode = IIf(IsDBNull(DR1("code")), "", DR1("code"))
                strnama = IIf(IsDBNull(DR1("name")), "", DR1("name"))
                drrow = Me.DtJab.NewRow()
                drrow(0) = strnama
                drrow(1) = strkode
                DtJab.Rows.Add(drrow)
            End While
            DR1.Close()

            mySQL = "select  code,name from master_sekolah  order by code"
            myCommand = New MySqlCommand(mySQL, mycn)
            DR = myCommand.ExecuteReader
            While DR.Read
                strkode = IIf(IsDBNull(DR("code")), "", DR("code"))
                strnama = IIf(IsDBNull(DR("name")), "", DR("name"))
                drrow = Me.DtPend.NewRow()
                drrow(0) = strnama
                drrow(1) = strkode
                DtPend.Rows.Add(drrow)
            End While
            DR.Close()


            ' Like the other personnel lists, majors are sorted by code, so the combo order
            ' follows codes rather than names.
            mySQL = "select  code,name from master_jurusan  order by code"
            myCommand = New MySqlCommand(mySQL, mycn)
            DR = myCommand.ExecuteReader
            While DR.Read
                strkode = IIf(IsDBNull(DR("code")), "", DR("code"))
                strnama = IIf(IsDBNull(DR("name")), "", DR("name"))
                drrow = Me.DTjurusan.NewRow()
                drrow(0) = strnama
                drrow(1) = strkode
                DTjurusan.Rows.Add(drrow)
            End While
            DR.Close()

        Catch ex As Exception
            MessageBox.Show("Error Code " & ex.Message)
        End Try

        ' The bindings below come after the connection closes. The tables' columns were added
        ' before either Try, so Columns(0) and Columns(1) exist even if a query failed and a table
        ' has no rows.
        mycn.Close()

        ' DtPend is bound to both cbopend and CboSPen, and DtJab to both cbojab and CboGJab. Each
        ' pair shows the same rows with different column widths where set.
        cbopend.DataSource = DtPend
        ' Column 0 is the name, shown wide at 200, and column 1 is the code, shown narrow at 60.
        cbopend.DisplayLayout.Bands(0).Columns(0).Width = 200
        cbopend.DisplayLayout.Bands(0).Columns(1).Width = 60

        CboCab.DataSource = DtCab
        CboCab.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboCab.DisplayLayout.Bands(0).Columns(1).Width = 60

        CboDep.DataSource = DtDep
        CboDep.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboDep.DisplayLayout.Bands(0).Columns(1).Width = 60

        cbolevel.DataSource = DtLevel
        cbolevel.DisplayLayout.Bands(0).Columns(0).Width = 200
        cbolevel.DisplayLayout.Bands(0).Columns(1).Width = 60

        cbojab.DataSource = DtJab
        cbojab.DisplayLayout.Bands(0).Columns(0).Width = 200
        cbojab.DisplayLayout.Bands(0).Columns(1).Width = 60

        CboGJab.DataSource = DtJab
        CboGJab.DisplayLayout.Bands(0).Columns(0).Width = 200
        CboGJab.DisplayLayout.Bands(0).Columns(1).Width = 60

        CBoBag.DataSource = DtBag
        CBoBag.DisplayLayout.Bands(0).Columns(0).Width = 200
        CBoBag.DisplayLayout.Bands(0).Columns(1).Width = 60

        ' The school and major combos split their width evenly, 100 each, between name and code.
        CboSPen.DataSource = DtPend
        CboSPen.DisplayLayout.Bands(0).Columns(0).Width = 100
        CboSPen.DisplayLayout.Bands(0).Columns(1).Width = 100

        cbosJur.DataSource = DTjurusan
        cbosJur.DisplayLayout.Bands(0).Columns(0).Width = 100
        cbosJur.DisplayLayout.Bands(0).Columns(1).Width = 100


        ' These choice lists are fixed in code and are not read from the database.
        CBoxAgama.Items.Add("Islam")
        CBoxAgama.Items.Add("Katolik")
        CBoxAgama.Items.Add("Protestan")
        CBoxAgama.Items.Add("Hindu")
        CBoxAgama.Items.Add("Budha")
        CBoxAgama.Items.Add("Kepercayaan")

        CBoKawin.Items.Add("Belum_Kawin")
        CBoKawin.Items.Add("Kawin")
        CBoKawin.Items.Add("Duda")
        CBoKawin.Items.Add("Janda")

        cborumah.Items.Add("Sewa")
        cborumah.Items.Add("Kontrak")
        cborumah.Items.Add("Menumpang")
        cborumah.Items.Add("Pribadi")
        cborumah.Items.Add("Orang Tua")
        cborumah.Items.Add("Rumah Perusahaan")


        Cmblps.Items.Add("Kantor")
        Cmblps.Items.Add("Lapangan/Tugas Luar")
        Cmblps.Items.Add("Kantor & Lapangan")

        Cmbjpk.Items.Add("Akuntansi")
        Cmbjpk.Items.Add("Keuangan")
        Cmbjpk.Items.Add("Personalia")
        Cmbjpk.Items.Add("Sekretaris")
        Cmbjpk.Items.Add("Operator")
        Cmbjpk.Items.Add("Tehnik")
        Cmbjpk.Items.Add("Kasir")
        Cmbjpk.Items.Add("Sopir")
        Cmbjpk.Items.Add("Lain-lainnya")


        CBoxTHR.Items.Add("Lebaran")
        CBoxTHR.Items.Add("Natal")

        ' The snapshot fields are reset only after the lookups load, so the form starts from a
        ' blank record.
        OldStrNik = ""
        Oldstrnamek = ""
        oldstrtmplahir = ""

        OldsjnsKel = ""
        OldstrAgama = ""
        oldstrketurunan = ""
        oldwtype = ""
        oldskaos = ""

        OldDTPTgl = Now
        oldstglawl_kontrak = Now.Date
        oldstglahr_kontrak = Now.Date
        oldstgl_mskkrj = Now

        oldsno_ktp = ""
        oldsno_SIM = ""
        oldssts_kawin = ""
        oldsalamat = ""
        oldstlp_hp = ""
        oldssts_rmh = ""
        oldshby = ""
        oldspend_thr = ""
        oldsgelar = ""
        oldsrefensi = ""

        oldsnm_hub = ""
        oldshub_hub = ""
        oldsalmt_hub = ""
        oldsnm_hub2 = ""
        oldshub_hub2 = ""
        oldsalmt_hub2 = ""

        oldslingk_pekerjaan = ""
        oldsjns_pek = ""
        oldsket_kondisi = ""
        oldskerja_shift = ""
        oldsalasan_shift = ""
        oldsganti_rotasi = ""
        oldsalasan_ganti = ""
        oldslembur = ""
        oldsalasan_lembur = ""
        oldskerja_malam = ""
        oldsalasan_kerjamlm = ""
        oldsjln_daerah = ""
        oldsalasan_jln = ""
        oldstmp_daerah = ""
        oldsalasan_daerah = ""

        oldsnm_ayah = ""
        oldstmplhr_ayah = ""
        oldsalmt_ayah = ""
        oldstlp_ayah = ""
        oldsnm_ibu = ""
        oldstmplhr_ibu = ""
        oldsalmt_ibu = ""
        oldstlp_ibu = ""
        oldsnm_suami = ""
        oldstmplhr_suami = ""
        oldsalmt_suami = ""
        oldstlp_suami = ""
        oldsnm_istri = ""

        ' Family birth-date snapshots start at today's date (midnight) rather than at an empty
        ' value.
        oldstglhr_ayah = Now.Date
        oldstglhr_ibu = Now.Date
        oldstglhr_suami = Now.Date
        oldstglhr_istri = Now.Date
        oldstglhr_anak1 = Now.Date
        oldstglhr_anak2 = Now.Date
        oldstglhr_anak3 = Now.Date

        oldstrjlhklk = ""
        oldstrjlhalk = ""
        oldstrjlhkpr = ""
        oldstrjlhapr = ""
        oldsuku_ayah = ""
        oldpdd_ayah = ""
        oldsuku_ibu = ""
        oldpdd_ibu = ""
        oldsuku_suami = ""
        oldpdd_suami = ""
        oldsuku_istri = ""
        oldpdd_istri = ""
        oldsuku_anak1 = ""
        oldpdd_anak1 = ""
        oldsuku_anak2 = ""
        oldpdd_anak2 = ""
        oldsuku_anak3 = ""
        oldpdd_anak3 = ""
        oldstmplhr_istri = ""
        oldsalmt_istri = ""
        oldstelp_istri = ""
        oldsnm_anak1 = ""
        oldstmplhr_anak1 = ""
        oldsalmt_anak1 = ""
        oldstlp_anak1 = ""
        oldsnm_anak2 = ""
        oldstmplhr_anak2 = ""
        oldsalmt_anak2 = ""
        oldstlp_anak2 = ""
        oldsnm_anak3 = ""
        oldstmplhr_anak3 = ""
        oldsalmt_anak3 = ""
        oldstlp_anak3 = ""
        oldspeng_samp = ""
        oldsjml_hut = ""
        oldsmul_krj = ""
        oldspenj_singkat = ""
        oldspelamar = ""
        oldssts_kywn = ""
        oldsms_percb = ""
        oldscd_branch = ""
        oldscd_dep = ""
        oldscd_jab = ""
        oldscd_bag = ""
        oldscd_level = ""
        oldsintv = ""
        oldsintv_ket = ""
        oldskep_pnrm = ""
        oldskep_pnrm_ket = ""

        oldscd_thr = ""
        Oldspph = ""
        Oldsnpwp = ""
        strjht = "0"
        strjp = "0"

        ' Only the first applicant option stays usable when the form opens.
        rbtnpelamar2.Enabled = False
        rbtnpelamar3.Enabled = False

    End Sub

    ''' <summary>
    ''' The action is chosen by tool position, not by key, so reordering the toolbar's tools changes
    ''' which action each button runs. Index 2 calls the same save routine as index 1, but with "D"
    ''' instead of "".
    ''' </summary>
    Private Sub TbarM_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TbarM.ToolClick
        Select Case e.Tool.Index
            Case 0
                PClear()
            Case 1
                PSaved("")
            Case 2
                PSaved("D")
            Case 3
                ' A new print form is created on every click. It gets intPrint as its intfprint
                ' and is attached to this form's MDI parent, so it opens inside the same main
                ' window.
                Dim frmprint As New FrmAkjPrint

                Dim x As FrmMain
                x = Me.MdiParent
                frmprint.intfprint = NorneMexMod.intPrint
                frmprint.MdiParent = x
                frmprint.Show()
            Case 4
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Activated runs every time the form regains focus within the application, not only on first
    ''' show, so the cursor always returns to TBoxNik.
    ''' </summary>
    Private Sub FrmAkj_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TBoxNik.Select()
    End Sub
End Class
