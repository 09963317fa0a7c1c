' Loads one record, chosen by the key passed in and the branch in strgbra, from a MySQL database
' into this form's controls and detail grids. FTampil1 opens the connection returned by
' NorneMex1.F_con and reads the main row from apk_pribadi into Old* variables that live outside
' the method. It then copies those values into text boxes, date pickers, radio buttons and combo
' boxes, turning stored codes into display text through lookup tables and combo item lists. Only
' when that main row exists does it run nine more queries on the same open connection, each
' filling one DataTable behind a grid. At the end it closes the connection, sets toolbar and grid
' row-selector state from the record's dst value and intDelete, and reports whether a row was
' found.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win
Partial Public Class FrmAkj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when at least one apk_pribadi row matches strnik and strgbra, otherwise False.
    ''' No return type is declared, so the Boolean comes back as Object. Call it only after DtCab,
    ''' DtPend, DtDep, DtJab, DtLevel and DtBag and the combo item lists are filled. Stored codes
    ''' are resolved against them, and an empty source leaves the matching control blank.
    ''' </summary>
    Function FTampil1(ByVal strnik As String)
        ' Both toolbar tools are disabled first. Only tool 2 can be enabled again, at the end, so
        ' tool 1 is still disabled when every call of this method returns.
        TbarM.Tools.Item(1).SharedProps.Enabled = False
        TbarM.Tools.Item(2).SharedProps.Enabled = False
        ' The cursor goes back to the default after the Try block, so it is restored even when a
        ' query fails and the error message is shown.
        Cursor = Cursors.WaitCursor
        ' mycn, mySQL and myCommand are variables outside this method and are overwritten here.
        ' Every query below runs on this one connection, which is opened inside the Try and closed
        ' after it.
        mycn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        Dim Dr1 As MySqlDataReader
        Dim BolStatus As Boolean
        ' There is one counter per detail table. Each starts at 0 on every call and is incremented
        ' before its row is added, so column 0 numbers the rows 1, 2, 3 in read order. This
        ' numbering does not depend on the stored line value.
        Dim RbA As Integer, RbB As Integer, RbC As Integer, RbD As Integer, RbE As Integer, RbF As Integer,
            RbG As Integer, RbH As Integer, RbJ As Integer
        ' The key and branch are bound as parameters @nik and @branch rather than written into the
        ' text. DISTINCT across this many columns can still return several rows if any column
        ' differs. The read loop handles each one, and the last row read is what stays on screen.
        mySQL = "select distinct `namek`,`password_absensi`,`dst`,`tmplahir`,`jns_kl`,`agama`,`keturunan`,`tgl_lhr`,`warga_type`,`no_ktp`, `no_SIM`, `sts_kawin`, `alamat`, `tlp_hp`, `sts_rmh`, `hby`, `pend_thr`, `gelar`, `refensi`, `nm_hub`, `hub_hub`, `almt_hub`, `nm_hub2`, `hub_hub2`, `almt_hub2`," &
                "`lingk_pekerjaan`, `jns_pek`, `ket_kondisi`, `kerja_shift`, `alasan_shift`, `ganti_rotasi`, `alasan_ganti`, `lembur`," &
                "`alasan_lembur`, `kerja_malam`, `alasan_kerjamlm`, `jln_daerah`," &
                "`alasan_jln`, `tmp_daerah`, `alasan_daerah`, `nm_ayah`, `tmplhr_ayah`, `tglhr_ayah`, `almt_ayah`, `tlp_ayah`, `nm_ibu`, `tmplhr_ibu`," &
                "`tglhr_ibu`, `almt_ibu`, `tlp_ibu`, `nm_suami`, `tmplhr_suami`, `tglhr_suami`, `almt_suami`, `tlp_suami`, `nm_istri` ," &
                " `tmplhr_istri`, `tglhr_istri`, `almt_istri`, `telp_istri`, `nm_anak1`, `tmplhr_anak1` ," &
                "`tglhr_anak1`, `almt_anak1`, `tlp_anak1`, `nm_anak2`, `tmplhr_anak2`, `tglhr_anak2` ," &
                " `almt_anak2`, `tlp_anak2`, `nm_anak3`, `tmplhr_anak3`, `tglhr_anak3`, `almt_anak3`, `tlp_anak3`," &
                "`keturunan_ayah`,`keturunan_ibu`,`keturunan_suami`,`keturunan_istri`,`keturunan_anak1`,`keturunan_anak2`,`keturunan_anak3`,`pendidikan_ayah`,`pendidikan_ibu`,`pendidikan_suami`,`pendidikan_istri`,`pendidikan_anak1`,`pendidikan_anak2`,`pendidikan_anak3`,`jlh_k_lk`,`jlh_a_lk`,`jlh_k_pr`,`jlh_a_pr`,`peng_samp`,`jml_hut`,`mul_krj`,`penj_singkat`,`pelamar`, `sts_kywn` ,`tglawl_kontrak`, `tglahr_kontrak`, `ms_percb`, `cd_branch`, `cd_dep` ,`cd_jab`, `cd_level`, `cd_bagian` ,`tgl_mskkrj` ,`intv`, `intv_ket`, `kep_pnrm`,pnrm_ket,`thr`,`pph`,`npwp`,`kaos`,`jht`,`jp` from `apk_pribadi`  where `nik` = @nik and `branch`=@branch"
        ' OldStrdst is cleared and BolStatus is False before the query. If no row is read, or the
        ' query throws before the first row, the method returns False and the toolbar and grid
        ' block after the Try is skipped.
        OldStrdst = ""
        BolStatus = False
        Try
            ' If Open throws, control jumps to the Catch with BolStatus still False, and
            ' mycn.Close after the Try is still called.
            mycn.Open()
            myCommand = New MySqlCommand(mySQL, mycn)
            ' Every query in this method binds the same pair: strnik for @nik and strgbra for
            ' @branch.
            myCommand.Parameters.AddWithValue("@nik", strnik)
            myCommand.Parameters.AddWithValue("@branch", strgbra)
            ' Dr1 is reused for all ten readers. A MySqlConnection allows only one open reader at
            ' a time, so each reader has to be closed before the next ExecuteReader on mycn.
            Dr1 = myCommand.ExecuteReader
            ' Each pass overwrites the Old* variables and then the controls. With more than one
            ' matching row, the controls end up showing the last row.
            Do While Dr1.Read
                BolStatus = True
                ' boobaru is set to False once a row exists. Nothing in this method sets it to
                ' True.
                boobaru = False
                ' "006" is only a placeholder for the length of the loop body. It is replaced at
                ' the end of the body by the stored dst value, so only the database value reaches
                ' the check after the Try block.
                OldStrdst = "006"
                OldStrNik = strnik
                ' IIf evaluates both branches. That does no harm here, because indexing the reader
                ' returns DBNull rather than throwing. A NULL text column becomes "", and the
                ' Object that IIf returns is converted implicitly when assigned.
                Oldstrnamek = IIf(IsDBNull(Dr1("namek")), "", Dr1("namek"))
                oldskaos = IIf(IsDBNull(Dr1("kaos")), "", Dr1("kaos"))
                OldStrPass = IIf(IsDBNull(Dr1("password_absensi")), "", Dr1("password_absensi"))
                oldstrtmplahir = IIf(IsDBNull(Dr1("tmplahir")), "", Dr1("tmplahir"))
                OldstrAgama = IIf(IsDBNull(Dr1("agama")), "", Dr1("agama"))
                OldsjnsKel = IIf(IsDBNull(Dr1("jns_kl")), "", Dr1("jns_kl"))
                oldstrketurunan = IIf(IsDBNull(Dr1("keturunan")), "", Dr1("keturunan"))
                ' A NULL date falls back to Now(), so a missing tgl_lhr appears as the current
                ' date and time in DTPTgl instead of an empty picker. Every date column below
                ' follows the same rule.
                OldDTPTgl = IIf(IsDBNull(Dr1("tgl_lhr")), Now(), Dr1("tgl_lhr"))
                oldwtype = IIf(IsDBNull(Dr1("warga_type")), "", Dr1("warga_type"))
                oldsno_ktp = IIf(IsDBNull(Dr1("no_ktp")), "", Dr1("no_ktp"))
                oldsno_SIM = IIf(IsDBNull(Dr1("no_SIM")), "", Dr1("no_SIM"))
                oldssts_kawin = IIf(IsDBNull(Dr1("sts_kawin")), "", Dr1("sts_kawin"))
                oldsalamat = IIf(IsDBNull(Dr1("alamat")), "", Dr1("alamat"))
                oldstlp_hp = IIf(IsDBNull(Dr1("tlp_hp")), "", Dr1("tlp_hp"))
                oldssts_rmh = IIf(IsDBNull(Dr1("sts_rmh")), "", Dr1("sts_rmh"))
                oldshby = IIf(IsDBNull(Dr1("hby")), "", Dr1("hby"))
                oldspend_thr = IIf(IsDBNull(Dr1("pend_thr")), "", Dr1("pend_thr"))
                oldsgelar = IIf(IsDBNull(Dr1("gelar")), "", Dr1("gelar"))
                oldsrefensi = IIf(IsDBNull(Dr1("refensi")), "", Dr1("refensi"))
                oldsnm_hub = IIf(IsDBNull(Dr1("nm_hub")), "", Dr1("nm_hub"))
                oldshub_hub = IIf(IsDBNull(Dr1("hub_hub")), "", Dr1("hub_hub"))
                oldsalmt_hub = IIf(IsDBNull(Dr1("almt_hub")), "", Dr1("almt_hub"))
                oldsnm_hub2 = IIf(IsDBNull(Dr1("nm_hub2")), "", Dr1("nm_hub2"))
                oldshub_hub2 = IIf(IsDBNull(Dr1("hub_hub2")), "", Dr1("hub_hub2"))
                oldsalmt_hub2 = IIf(IsDBNull(Dr1("almt_hub2")), "", Dr1("almt_hub2"))
                oldslingk_pekerjaan = IIf(IsDBNull(Dr1("lingk_pekerjaan")), "", Dr1("lingk_pekerjaan"))
                oldsjns_pek = IIf(IsDBNull(Dr1("jns_pek")), "", Dr1("jns_pek"))
                oldsket_kondisi = IIf(IsDBNull(Dr1("ket_kondisi")), "", Dr1("ket_kondisi"))
                oldskerja_shift = IIf(IsDBNull(Dr1("kerja_shift")), "", Dr1("kerja_shift"))
                oldsalasan_shift = IIf(IsDBNull(Dr1("alasan_shift")), "", Dr1("alasan_shift"))
                oldsganti_rotasi = IIf(IsDBNull(Dr1("ganti_rotasi")), "", Dr1("ganti_rotasi"))
                oldsalasan_ganti = IIf(IsDBNull(Dr1("alasan_ganti")), "", Dr1("alasan_ganti"))
                oldslembur = IIf(IsDBNull(Dr1("lembur")), "", Dr1("lembur"))
                oldsalasan_lembur = IIf(IsDBNull(Dr1("alasan_lembur")), "", Dr1("alasan_lembur"))
                oldskerja_malam = IIf(IsDBNull(Dr1("kerja_malam")), "", Dr1("kerja_malam"))
                oldsalasan_kerjamlm = IIf(IsDBNull(Dr1("alasan_kerjamlm")), "", Dr1("alasan_kerjamlm"))
                oldsjln_daerah = IIf(IsDBNull(Dr1("jln_daerah")), "", Dr1("jln_daerah"))
                oldsalasan_jln = IIf(IsDBNull(Dr1("alasan_jln")), "", Dr1("alasan_jln"))
                oldstmp_daerah = IIf(IsDBNull(Dr1("tmp_daerah")), "", Dr1("tmp_daerah"))
                oldsalasan_daerah = IIf(IsDBNull(Dr1("alasan_daerah")), "", Dr1("alasan_daerah"))
                oldsnm_ayah = IIf(IsDBNull(Dr1("nm_ayah")), "", Dr1("nm_ayah"))
                oldstmplhr_ayah = IIf(IsDBNull(Dr1("tmplhr_ayah")), "", Dr1("tmplhr_ayah"))
                oldstglhr_ayah = IIf(IsDBNull(Dr1("tglhr_ayah")), Now(), Dr1("tglhr_ayah"))
                oldsalmt_ayah = IIf(IsDBNull(Dr1("almt_ayah")), "", Dr1("almt_ayah"))
                oldstlp_ayah = IIf(IsDBNull(Dr1("tlp_ayah")), "", Dr1("tlp_ayah"))
                oldsnm_ibu = IIf(IsDBNull(Dr1("nm_ibu")), "", Dr1("nm_ibu"))
                oldstmplhr_ibu = IIf(IsDBNull(Dr1("tmplhr_ibu")), "", Dr1("tmplhr_ibu"))
                oldstglhr_ibu = IIf(IsDBNull(Dr1("tglhr_ibu")), Now(), Dr1("tglhr_ibu"))
                oldsalmt_ibu = IIf(IsDBNull(Dr1("almt_ibu")), "", Dr1("almt_ibu"))
                oldstlp_ibu = IIf(IsDBNull(Dr1("tlp_ibu")), "", Dr1("tlp_ibu"))
                oldsnm_suami = IIf(IsDBNull(Dr1("nm_suami")), "", Dr1("nm_suami"))
                oldstmplhr_suami = IIf(IsDBNull(Dr1("tmplhr_suami")), "", Dr1("tmplhr_suami"))
                oldstglhr_suami = IIf(IsDBNull(Dr1("tglhr_suami")), Now(), Dr1("tglhr_suami"))
                oldsalmt_suami = IIf(IsDBNull(Dr1("almt_suami")), "", Dr1("almt_suami"))
                oldstlp_suami = IIf(IsDBNull(Dr1("tlp_suami")), "", Dr1("tlp_suami"))
                oldsnm_istri = IIf(IsDBNull(Dr1("nm_istri")), "", Dr1("nm_istri"))
                oldstmplhr_istri = IIf(IsDBNull(Dr1("tmplhr_istri")), "", Dr1("tmplhr_istri"))
                oldstglhr_istri = IIf(IsDBNull(Dr1("tglhr_istri")), Now(), Dr1("tglhr_istri"))
                oldsalmt_istri = IIf(IsDBNull(Dr1("almt_istri")), "", Dr1("almt_istri"))
                oldstelp_istri = IIf(IsDBNull(Dr1("telp_istri")), "", Dr1("telp_istri"))
                oldsnm_anak1 = IIf(IsDBNull(Dr1("nm_anak1")), "", Dr1("nm_anak1"))
                oldstmplhr_anak1 = IIf(IsDBNull(Dr1("tmplhr_anak1")), "", Dr1("tmplhr_anak1"))
                oldstglhr_anak1 = IIf(IsDBNull(Dr1("tglhr_anak1")), Now(), Dr1("tglhr_anak1"))
                oldsalmt_anak1 = IIf(IsDBNull(Dr1("almt_anak1")), "", Dr1("almt_anak1"))
                oldstlp_anak1 = IIf(IsDBNull(Dr1("tlp_anak1")), "", Dr1("tlp_anak1"))
                oldsnm_anak2 = IIf(IsDBNull(Dr1("nm_anak2")), "", Dr1("nm_anak2"))
                oldstmplhr_anak2 = IIf(IsDBNull(Dr1("tmplhr_anak2")), "", Dr1("tmplhr_anak2"))
                oldstglhr_anak2 = IIf(IsDBNull(Dr1("tglhr_anak2")), Now(), Dr1("tglhr_anak2"))
                oldsalmt_anak2 = IIf(IsDBNull(Dr1("almt_anak2")), "", Dr1("almt_anak2"))
                oldstlp_anak2 = IIf(IsDBNull(Dr1("tlp_anak2")), "", Dr1("tlp_anak2"))
                oldsnm_anak3 = IIf(IsDBNull(Dr1("nm_anak3")), "", Dr1("nm_anak3"))
                oldstmplhr_anak3 = IIf(IsDBNull(Dr1("tmplhr_anak3")), "", Dr1("tmplhr_anak3"))
                oldstglhr_anak3 = IIf(IsDBNull(Dr1("tglhr_anak3")), Now(), Dr1("tglhr_anak3"))
                oldsalmt_anak3 = IIf(IsDBNull(Dr1("almt_anak3")), "", Dr1("almt_anak3"))
                oldstlp_anak3 = IIf(IsDBNull(Dr1("tlp_anak3")), "", Dr1("tlp_anak3"))
                oldsuku_ayah = IIf(IsDBNull(Dr1("keturunan_ayah")), "", Dr1("keturunan_ayah"))
                oldsuku_ibu = IIf(IsDBNull(Dr1("keturunan_ibu")), "", Dr1("keturunan_ibu"))
                oldsuku_suami = IIf(IsDBNull(Dr1("keturunan_suami")), "", Dr1("keturunan_suami"))
                oldsuku_istri = IIf(IsDBNull(Dr1("keturunan_istri")), "", Dr1("keturunan_istri"))
                oldsuku_anak1 = IIf(IsDBNull(Dr1("keturunan_anak1")), "", Dr1("keturunan_anak1"))
                oldsuku_anak2 = IIf(IsDBNull(Dr1("keturunan_anak2")), "", Dr1("keturunan_anak2"))
                oldsuku_anak3 = IIf(IsDBNull(Dr1("keturunan_anak3")), "", Dr1("keturunan_anak3"))
                oldpdd_ayah = IIf(IsDBNull(Dr1("pendidikan_ayah")), "", Dr1("pendidikan_ayah"))
                oldpdd_ibu = IIf(IsDBNull(Dr1("pendidikan_ibu")), "", Dr1("pendidikan_ibu"))
                oldpdd_suami = IIf(IsDBNull(Dr1("pendidikan_suami")), "", Dr1("pendidikan_suami"))
                oldpdd_istri = IIf(IsDBNull(Dr1("pendidikan_istri")), "", Dr1("pendidikan_istri"))
                oldpdd_anak1 = IIf(IsDBNull(Dr1("pendidikan_anak1")), "", Dr1("pendidikan_anak1"))
                oldpdd_anak2 = IIf(IsDBNull(Dr1("pendidikan_anak2")), "", Dr1("pendidikan_anak2"))
                oldpdd_anak3 = IIf(IsDBNull(Dr1("pendidikan_anak3")), "", Dr1("pendidikan_anak3"))
                oldstrjlhklk = IIf(IsDBNull(Dr1("jlh_k_lk")), "", Dr1("jlh_k_lk"))
                oldstrjlhalk = IIf(IsDBNull(Dr1("jlh_a_lk")), "", Dr1("jlh_a_lk"))
                oldstrjlhkpr = IIf(IsDBNull(Dr1("jlh_k_pr")), "", Dr1("jlh_k_pr"))
                oldstrjlhapr = IIf(IsDBNull(Dr1("jlh_a_pr")), "", Dr1("jlh_a_pr"))
                oldspeng_samp = IIf(IsDBNull(Dr1("peng_samp")), "", Dr1("peng_samp"))
                oldsjml_hut = IIf(IsDBNull(Dr1("jml_hut")), "", Dr1("jml_hut"))
                oldsmul_krj = IIf(IsDBNull(Dr1("mul_krj")), "", Dr1("mul_krj"))
                oldspenj_singkat = IIf(IsDBNull(Dr1("penj_singkat")), "", Dr1("penj_singkat"))
                oldspelamar = IIf(IsDBNull(Dr1("pelamar")), "", Dr1("pelamar"))
                oldssts_kywn = IIf(IsDBNull(Dr1("sts_kywn")), "", Dr1("sts_kywn"))
                ' Contract start and end dates also default to Now() when NULL. They are only
                ' shown when sts_kywn is "3".
                oldstglawl_kontrak = IIf(IsDBNull(Dr1("tglawl_kontrak")), Now(), Dr1("tglawl_kontrak"))
                oldstglahr_kontrak = IIf(IsDBNull(Dr1("tglahr_kontrak")), Now(), Dr1("tglahr_kontrak"))
                oldsms_percb = IIf(IsDBNull(Dr1("ms_percb")), "", Dr1("ms_percb"))
                oldscd_branch = IIf(IsDBNull(Dr1("cd_branch")), "", Dr1("cd_branch"))
                oldscd_dep = IIf(IsDBNull(Dr1("cd_dep")), "", Dr1("cd_dep"))
                oldscd_jab = IIf(IsDBNull(Dr1("cd_jab")), "", Dr1("cd_jab"))
                oldscd_level = IIf(IsDBNull(Dr1("cd_level")), "", Dr1("cd_level"))
                oldscd_bag = IIf(IsDBNull(Dr1("cd_bagian")), "", Dr1("cd_bagian"))
                oldstgl_mskkrj = IIf(IsDBNull(Dr1("tgl_mskkrj")), Now(), Dr1("tgl_mskkrj"))
                oldsintv = IIf(IsDBNull(Dr1("intv")), "", Dr1("intv"))
                oldsintv_ket = IIf(IsDBNull(Dr1("intv_ket")), "", Dr1("intv_ket"))
                oldskep_pnrm = IIf(IsDBNull(Dr1("kep_pnrm")), "", Dr1("kep_pnrm"))
                oldskep_pnrm_ket = IIf(IsDBNull(Dr1("pnrm_ket")), "", Dr1("pnrm_ket"))
                oldscd_thr = IIf(IsDBNull(Dr1("thr")), "", Dr1("thr"))
                Oldspph = IIf(IsDBNull(Dr1("pph")), "", Dr1("pph"))
                Oldsnpwp = IIf(IsDBNull(Dr1("npwp")), "", Dr1("npwp"))
                ' jht and jp default to "0" instead of "". Either way the matching check boxes
                ' further down end up unchecked.
                strjht = IIf(IsDBNull(Dr1("jht")), "0", Dr1("jht"))
                strjp = IIf(IsDBNull(Dr1("jp")), "0", Dr1("jp"))
                ' rbtnpelamar1 is disabled for every loaded record, before the pelamar value is
                ' applied.
                rbtnpelamar1.Enabled = False
                ' pelamar chooses one of four radio buttons and the LblEmpstatus text. Any other
                ' value, "" included, changes neither, so the previous record's choice and label
                ' stay on screen.
                Select Case oldspelamar
                    Case "1"
                        rbtnpelamar1.Checked = True
                        LblEmpstatus.Text = "Aktif"
                    Case "2"
                        rbtnpelamar2.Checked = True
                        LblEmpstatus.Text = "Tidak Diterima"
                    Case "3"
                        rbtnpelamar3.Checked = True
                        LblEmpstatus.Text = "Resign"
                    Case "4"
                        rbtnpelamar4.Checked = True
                        LblEmpstatus.Text = "Dipindahkan"
                End Select
                ' Both contract pickers are hidden first, so only case "3" shows them. Example:
                ' sts_kywn "3" with a NULL tglawl_kontrak shows the start picker set to now.
                dtglawalstskaryawan.Visible = False
                dtglakhirstskaryawan.Visible = False
                Select Case oldssts_kywn
                    Case "1"
                        rbtnstskaryawan1.Checked = True
                    Case "2"
                        rbtnstskaryawan2.Checked = True
                    Case "3"
                        rbtnstskaryawan3.Checked = True
                        ' The pickers get the contract dates only in case "3". For any other
                        ' status they keep their earlier values while hidden.
                        dtglawalstskaryawan.Value = oldstglawl_kontrak
                        dtglawalstskaryawan.Visible = True
                        dtglakhirstskaryawan.Value = oldstglahr_kontrak
                        dtglakhirstskaryawan.Visible = True
                    Case "4"
                        rbtnstskaryawan4.Checked = True
                End Select
                ' A ms_percb value other than "1" or "2" leaves both rbtnpercobaan buttons as they
                ' were.
                Select Case oldsms_percb
                    Case "1"
                        rbtnpercobaan1.Checked = True
                    Case "2"
                        rbtnpercobaan2.Checked = True
                End Select
                ' These boxes take the stored text as is. NULLs were already turned into "" above.
                TboxKaos.Text = oldskaos
                DTPTgl.Value = OldDTPTgl
                TBoxPass.Text = OldStrPass
                dtglmskkerja.Value = oldstgl_mskkrj
                tboxwawancara.Text = oldsintv
                tboxketerangan.Text = oldsintv_ket
                tboxkeputusan.Text = oldskep_pnrm
                tboxketkeputusan.Text = oldskep_pnrm_ket
                ' The stored branch code is compared with column 1 of DtCab, both sides trimmed,
                ' and the box shows column 0 of the first match. Example: cd_branch " 01" matches
                ' a row whose column 1 is "01 ", and CboCab.Text gets that row's column 0. With no
                ' match, or an empty code, the box stays blank because it was cleared first.
                CboCab.Text = ""
                If oldscd_branch.Trim <> "" Then
                    Dim DRView As DataRow
                    For Each DRView In DtCab.Rows
                        ' DRView(1).ToString turns a DBNull cell into "". The stored code is known
                        ' to be non-empty at this point, so a NULL cell can never match.
                        If DRView(1).ToString.Trim = oldscd_branch.Trim Then
                            CboCab.Text = DRView(0)
                            Exit For
                        End If
                    Next
                End If
                ' Same code-to-text lookup, this time against DtPend for pend_thr. The four blocks
                ' that follow repeat it for cd_dep, cd_jab, cd_level and cd_bagian, using DtDep,
                ' DtJab, DtLevel and DtBag.
                cbopend.Text = ""
                If oldspend_thr.Trim <> "" Then
                    Dim DRView As DataRow
                    For Each DRView In DtPend.Rows
                        If DRView(1).ToString.Trim = oldspend_thr.Trim Then
                            cbopend.Text = DRView(0)
                            Exit For
                        End If
                    Next
                End If
                CboDep.Text = ""
                If oldscd_dep.Trim <> "" Then
                    Dim DRView As DataRow
                    For Each DRView In DtDep.Rows
                        If DRView(1).ToString.Trim = oldscd_dep.Trim Then
                            CboDep.Text = DRView(0)
                            Exit For
                        End If
                    Next
                End If
                cbojab.Text = ""
                If oldscd_jab.Trim <> "" Then
                    Dim DRView As DataRow
                    For Each DRView In DtJab.Rows
                        If DRView(1).ToString.Trim = oldscd_jab.Trim Then
                            cbojab.Text = DRView(0)
                            Exit For
                        End If
                    Next
                End If
                cbolevel.Text = ""
                If oldscd_level.Trim <> "" Then
                    Dim DRView As DataRow
                    For Each DRView In DtLevel.Rows
                        If DRView(1).ToString.Trim = oldscd_level.Trim Then
                            cbolevel.Text = DRView(0)
                            Exit For
                        End If
                    Next
                End If
                ' cd_bagian is held in oldscd_bag. The DtBag code column must match it exactly
                ' once both sides are trimmed.
                CBoBag.Text = ""
                If oldscd_bag.Trim <> "" Then
                    Dim DRView As DataRow
                    For Each DRView In DtBag.Rows
                        If DRView(1).ToString.Trim = oldscd_bag.Trim Then
                            CBoBag.Text = DRView(0)
                            Exit For
                        End If
                    Next
                End If
                ' From here the Old* values are copied unchanged into text boxes and date pickers.
                ' Any exception raised while setting a control jumps to the Catch, and the
                ' controls after it keep showing the earlier record.
                tboxpengsamp.Text = oldspeng_samp
                tboxjml_hut.Text = oldsjml_hut
                tboxmulkrj.Text = oldsmul_krj
                tboxpenjsingkat.Text = oldspenj_singkat
                tboxayah.Text = oldsnm_ayah
                tboxtlhrayah.Text = oldstmplhr_ayah
                ' The dtgl* pickers in this run show now whenever the stored date was NULL,
                ' because of the defaults set above.
                dtglayah.Value = oldstglhr_ayah
                tboxsukuayah.Text = oldsuku_ayah
                tboxpddayah.Text = oldpdd_ayah
                tboxalmayah.Text = oldsalmt_ayah
                tboxtelpayah.Text = oldstlp_ayah
                tboxibu.Text = oldsnm_ibu
                tboxtlhribu.Text = oldstmplhr_ibu
                dtglibu.Value = oldstglhr_ibu
                tboxsukuibu.Text = oldsuku_ibu
                tboxpddibu.Text = oldpdd_ibu
                tboxalmibu.Text = oldsalmt_ibu
                tboxtelpibu.Text = oldstlp_ibu
                Tboxsuami.Text = oldsnm_suami
                tboxtlhsuami.Text = oldstmplhr_suami
                dtglsuami.Value = oldstglhr_suami
                tboxsukusuami.Text = oldsuku_suami
                tboxpddsuami.Text = oldpdd_suami
                tboxalmsuami.Text = oldsalmt_suami
                tboxtelpsuami.Text = oldstlp_suami
                tboxistri.Text = oldsnm_istri
                tboxtlhristri.Text = oldstmplhr_istri
                dtglistri.Value = oldstglhr_istri
                tboxsukuistri.Text = oldsuku_istri
                tboxpddistri.Text = oldpdd_istri
                tboxalmistri.Text = oldsalmt_istri
                tboxtelpistri.Text = oldstelp_istri
                tboxanak1.Text = oldsnm_anak1
                tboxtlhranak1.Text = oldstmplhr_anak1
                dtglanak1.Value = oldstglhr_anak1
                tboxsukuanak1.Text = oldsuku_anak1
                tboxpddanak1.Text = oldpdd_anak1
                tboxalmanak1.Text = oldsalmt_anak1
                tboxtelpanak1.Text = oldstlp_anak1
                tboxanak2.Text = oldsnm_anak2
                tboxtlhranak2.Text = oldstmplhr_anak2
                dtglanak2.Value = oldstglhr_anak2
                tboxsukuanak2.Text = oldsuku_anak2
                tboxpddanak2.Text = oldpdd_anak2
                tboxalmanak2.Text = oldsalmt_anak2
                tboxtelpanak2.Text = oldstlp_anak2
                tboxanak3.Text = oldsnm_anak3
                tboxtlhranak3.Text = oldstmplhr_anak3
                dtglanak3.Value = oldstglhr_anak3
                tboxsukuanak3.Text = oldsuku_anak3
                tboxpddanak3.Text = oldpdd_anak3
                tboxalmanak3.Text = oldsalmt_anak3
                tboxtelpanak3.Text = oldstlp_anak3
                tboxjlhklk.Text = oldstrjlhklk
                tboxjlhalk.Text = oldstrjlhalk
                tboxjlhkpr.Text = oldstrjlhkpr
                tboxjlhapr.Text = oldstrjlhapr
                ' CBoxTHR and CBoxPPH take the stored text directly, without matching it against
                ' their items, unlike CBoxAgama and the combos below.
                CBoxTHR.Text = oldscd_thr
                CBoxPPH.Text = Oldspph
                TBoxSnpwp.Text = Oldsnpwp
                ' Each of the six Select blocks that start here sets the first radio button for
                ' "1" and the second for "2". Any other value leaves that pair as it was.
                Select Case oldskerja_shift
                    Case "1"
                        Rbtshift1.Checked = True
                    Case "2"
                        Rbtshift2.Checked = True
                End Select
                Select Case oldsganti_rotasi
                    Case "1"
                        Rbtrotasi1.Checked = True
                    Case "2"
                        Rbtrotasi2.Checked = True
                End Select
                Select Case oldslembur
                    Case "1"
                        Rbtlembur1.Checked = True
                    Case "2"
                        Rbtlembur2.Checked = True
                End Select
                Select Case oldskerja_malam
                    Case "1"
                        Rbtkerjamlm1.Checked = True
                    Case "2"
                        Rbtkerjamlm2.Checked = True
                End Select
                Select Case oldsjln_daerah
                    Case "1"
                        Rbtperjalanan1.Checked = True
                    Case "2"
                        Rbtperjalanan2.Checked = True
                End Select
                Select Case oldstmp_daerah
                    Case "1"
                        Rbtditempatkan1.Checked = True
                    Case "2"
                        Rbtditempatkan2.Checked = True
                End Select
                ' jns_kl and warga_type use the same "1"/"2" mapping for their radio pairs.
                Select Case OldsjnsKel
                    Case "1"
                        rbtnjk1.Checked = True
                    Case "2"
                        rbtnjk2.Checked = True
                End Select
                Select Case oldwtype
                    Case "1"
                        RBtnKw1.Checked = True
                    Case "2"
                        RBtnKw2.Checked = True
                End Select
                TBoxNama.Text = Oldstrnamek
                Tboxtmplhr.Text = oldstrtmplahir
                TboxKeturunan.Text = oldstrketurunan
                DTPTgl.Value = OldDTPTgl
                TboxKTP.Text = oldsno_ktp
                tboxsim.Text = oldsno_SIM
                TBoxAlmt.Text = oldsalamat
                TBoxTelp.Text = oldstlp_hp
                TboxHobby.Text = oldshby
                TboxGelar.Text = oldsgelar
                TboxSaran.Text = oldsrefensi
                TBoxNama1.Text = oldsnm_hub
                TBoxHubungan1.Text = oldshub_hub
                TBoxAlamat1.Text = oldsalmt_hub
                TboxNama2.Text = oldsnm_hub2
                TBoxHubungan2.Text = oldshub_hub2
                TBoxAlamat2.Text = oldsalmt_hub2
                tboxket.Text = oldsket_kondisi
                txtboxshift1.Text = oldsalasan_shift
                txtboxrotasi.Text = oldsalasan_ganti
                txtboxlembur.Text = oldsalasan_lembur
                txtboxkerjamlm.Text = oldsalasan_kerjamlm
                txtboxperjalanan.Text = oldsalasan_jln
                txtboxtempat.Text = oldsalasan_daerah
                ' Only the exact text "1" checks a box. "0", "" or any other value clears it, so
                ' unlike the radio pairs these two never keep the previous record's state.
                If strjht = "1" Then
                    ChkJHT.Checked = True
                Else
                    ChkJHT.Checked = False
                End If
                If strjp = "1" Then
                    ChkJP.Checked = True
                Else
                    ChkJP.Checked = False
                End If
                ' agama is matched against the combo's own item list rather than a DataTable. The
                ' first item whose trimmed text equals the trimmed value is chosen. The box is
                ' cleared first, so a value that is not in the list, or an empty list, leaves it
                ' blank. The next four blocks do the same for sts_kawin, sts_rmh, lingk_pekerjaan
                ' and jns_pek.
                CBoxAgama.Text = ""
                ' And, unlike AndAlso, evaluates both sides. Neither side has side effects here,
                ' and OldstrAgama already holds a string.
                If OldstrAgama.Trim <> "" And CBoxAgama.Items.Count > 0 Then
                    For i As Integer = 0 To CBoxAgama.Items.Count - 1
                        If CBoxAgama.Items(i).ToString.Trim = OldstrAgama.Trim Then
                            CBoxAgama.Text = CBoxAgama.Items(i)
                            Exit For
                        End If
                    Next
                End If
                CBoKawin.Text = ""
                If oldssts_kawin.Trim <> "" And CBoKawin.Items.Count > 0 Then
                    For i As Integer = 0 To CBoKawin.Items.Count - 1
                        If CBoKawin.Items(i).ToString.Trim = oldssts_kawin.Trim Then
                            CBoKawin.Text = CBoKawin.Items(i)
                            Exit For
                        End If
                    Next
                End If
                cborumah.Text = ""
                If oldssts_rmh.Trim <> "" And cborumah.Items.Count > 0 Then
                    For i As Integer = 0 To cborumah.Items.Count - 1
                        If cborumah.Items(i).ToString.Trim = oldssts_rmh.Trim Then
                            cborumah.Text = cborumah.Items(i)
                            Exit For
                        End If
                    Next
                End If
                Cmblps.Text = ""
                If oldslingk_pekerjaan.Trim <> "" And Cmblps.Items.Count > 0 Then
                    For i As Integer = 0 To Cmblps.Items.Count - 1
                        If Cmblps.Items(i).ToString.Trim = oldslingk_pekerjaan.Trim Then
                            Cmblps.Text = Cmblps.Items(i)
                            Exit For
                        End If
                    Next
                End If
                Cmbjpk.Text = ""
                If oldsjns_pek.Trim <> "" And Cmbjpk.Items.Count > 0 Then
                    For i As Integer = 0 To Cmbjpk.Items.Count - 1
                        If Cmbjpk.Items(i).ToString.Trim = oldsjns_pek.Trim Then
                            Cmbjpk.Text = Cmbjpk.Items(i)
                            Exit For
                        End If
                    Next
                End If
                ' dst is read last and overwrites the "006" set at the top of the loop body. A
                ' NULL dst gives "", which counts as not "006" in the check after the Try block.
                OldStrdst = IIf(IsDBNull(Dr1("dst")), "", Dr1("dst"))
            Loop
            ' The main reader is closed here, before any detail query, because the connection
            ' cannot run another command while a reader is open on it.
            Dr1.Close()
            ' The detail tables are cleared and refilled only when the main row exists. When it
            ' does not, they keep whatever rows they already held.
            If BolStatus = True Then
                'Pendidikan Formal
                mySQL = "Select distinct `pend`,`drpen`,`samppen`,`nm_pend`,`lt`,`jurusan`,`ipk`,`line`  from apk_pformal where `nik`=@nik and `branch`=@branch  "
                ' Each detail block follows the same pattern. It builds a new command on the open
                ' connection and binds @nik and @branch. It clears the target DataTable, then
                ' copies each row into a NewRow with the counter in column 0 and the stored line
                ' value in a later column. Finally it closes the reader.
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                ' Each Clear comes after its ExecuteReader has succeeded, so a query that throws
                ' leaves its table, and every table after it, untouched.
                DtFormal.Rows.Clear()
                Dim pend As String = "", drpend As String = "", smppend As String = "", sklhpend As String = "", lt As String = "",
                    jur As String = "", ipk As String = ""
                Dim IntLine As Integer
                Do While Dr1.Read()
                    pend = ""
                    drpend = ""
                    smppend = ""
                    sklhpend = ""
                    lt = ""
                    jur = ""
                    ipk = ""
                    pend = IIf(IsDBNull(Dr1("pend")), "", Dr1("pend"))
                    ' If() short-circuits, so GetInt32 is called only when the column is not NULL.
                    ' With IIf both branches would run, and GetInt32 would throw on NULL. The
                    ' Integer becomes a String when assigned, so a NULL drpen becomes "0" and 12
                    ' becomes "12".
                    drpend = If(IsDBNull(Dr1("drpen")), 0, Dr1.GetInt32("drpen"))
                    smppend = If(IsDBNull(Dr1("samppen")), 0, Dr1.GetInt32("samppen"))
                    sklhpend = IIf(IsDBNull(Dr1("nm_pend")), "", Dr1("nm_pend"))
                    lt = IIf(IsDBNull(Dr1("lt")), "", Dr1("lt"))
                    jur = IIf(IsDBNull(Dr1("jurusan")), "", Dr1("jurusan"))
                    ipk = IIf(IsDBNull(Dr1("ipk")), "", Dr1("ipk"))
                    ' line is read as Int16 and widened into IntLine, with 0 for NULL. All nine
                    ' blocks share IntLine and overwrite it on each row.
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    RbA += 1
                    Dim DRNew As DataRow = DtFormal.NewRow()
                    ' RbA is incremented before this line, so the first row in DtFormal gets 1.
                    DRNew(0) = RbA
                    DRNew(1) = pend
                    DRNew(2) = drpend
                    DRNew(3) = smppend
                    DRNew(4) = sklhpend
                    DRNew(5) = lt
                    DRNew(6) = jur
                    DRNew(7) = ipk
                    ' Columns 8 and 9 of DtFormal are not set here and keep the default for new
                    ' rows. line goes to column 10.
                    DRNew(10) = IntLine
                    DtFormal.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'Pendidikan Formal
                'Pendidikan Non Formal
                mySQL = "Select distinct `nik`,`kursus`,`drkur`,`sampkur`,`nm_pend`,`cd_jurusan`,`keterangan`,`line`  from apk_pinformal  where  `nik`=@nik and `branch`=@branch  "
                ' DtIFormal is filled the same way: six fields go into columns 1 to 6 and line
                ' goes to column 9.
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                DtIFormal.Rows.Clear()
                Dim kursus As String = "", drkus As String = "", smpkus As String = "", sklhkus As String = "", jur1 As String = "",
                    ket As String = ""
                Do While Dr1.Read()
                    kursus = ""
                    drkus = ""
                    smpkus = ""
                    sklhkus = ""
                    jur1 = ""
                    ket = ""
                    kursus = IIf(IsDBNull(Dr1("kursus")), "", Dr1("kursus"))
                    ' Same If/GetInt32 guard as above, so a NULL drkur or sampkur shows as "0".
                    drkus = If(IsDBNull(Dr1("drkur")), 0, Dr1.GetInt32("drkur"))
                    smpkus = If(IsDBNull(Dr1("sampkur")), 0, Dr1.GetInt32("sampkur"))
                    sklhkus = IIf(IsDBNull(Dr1("nm_pend")), "", Dr1("nm_pend"))
                    jur1 = IIf(IsDBNull(Dr1("cd_jurusan")), "", Dr1("cd_jurusan"))
                    ket = IIf(IsDBNull(Dr1("keterangan")), "", Dr1("keterangan"))
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    ' RbB counts only the rows of this block, so DtIFormal is numbered from 1 no
                    ' matter how many rows DtFormal received.
                    RbB += 1
                    Dim DRNew As DataRow = DtIFormal.NewRow()
                    DRNew(0) = RbB
                    DRNew(1) = kursus
                    DRNew(2) = drkus
                    DRNew(3) = smpkus
                    DRNew(4) = sklhkus
                    DRNew(5) = jur1
                    DRNew(6) = ket
                    DRNew(9) = IntLine
                    DtIFormal.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'Pendidikan Non Formal
                'Keahlian
                mySQL = "Select distinct `nik`,`skill`,`keterangan`,`line`  from apk_pkeahlian  where  `nik`=@nik and `branch`=@branch  "
                ' Only skill and keterangan are copied, as text. line goes to column 5 of
                ' DtKeahlian, and columns 3 and 4 are left unset.
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                DtKeahlian.Rows.Clear()
                Dim kahli As String = "", kahliket As String = ""
                Do While Dr1.Read()
                    kahli = ""
                    kahliket = ""
                    kahli = IIf(IsDBNull(Dr1("skill")), "", Dr1("skill"))
                    kahliket = IIf(IsDBNull(Dr1("keterangan")), "", Dr1("keterangan"))
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    RbC += 1
                    Dim DRNew As DataRow = DtKeahlian.NewRow()
                    DRNew(0) = RbC
                    DRNew(1) = kahli
                    DRNew(2) = kahliket
                    DRNew(5) = IntLine
                    DtKeahlian.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'Keahlian
                'Bahasa
                mySQL = "Select distinct `nik`,`bahasa`,`membaca`,`berbicara`,`menulis`,`line`  from apk_pbahasa  where  `nik`=@nik and `branch`=@branch  "
                ' bahasa, membaca, berbicara and menulis are copied as text, with NULL becoming
                ' "". line goes to column 7 of DtBahasa.
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                DtBahasa.Rows.Clear()
                Dim bhs As String = "", memb As String = "", bcr As String = "", mnls As String = ""
                Do While Dr1.Read()
                    bhs = ""
                    memb = ""
                    bcr = ""
                    mnls = ""
                    bhs = IIf(IsDBNull(Dr1("bahasa")), "", Dr1("bahasa"))
                    memb = IIf(IsDBNull(Dr1("membaca")), "", Dr1("membaca"))
                    bcr = IIf(IsDBNull(Dr1("berbicara")), "", Dr1("berbicara"))
                    mnls = IIf(IsDBNull(Dr1("menulis")), "", Dr1("menulis"))
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    RbD += 1
                    Dim DRNew As DataRow = DtBahasa.NewRow()
                    DRNew(0) = RbD
                    DRNew(1) = bhs
                    DRNew(2) = memb
                    DRNew(3) = bcr
                    DRNew(4) = mnls
                    DRNew(7) = IntLine
                    DtBahasa.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'Bahasa
                'Pengalaman
                mySQL = "Select distinct `nik`,`nm_com`,`drpek`,`samp_p`,`usaha`,`cd_jab`,`cd_jabak`, `gaj_p`,`gaj_ak`,`tug_ak`,`als_k`,`line`  from apkp_pengalaman a where `nik`=@nik and `branch`=@branch"
                ' drpek, samp_p, gaj_p and gaj_ak are read as Int32 behind the short-circuit If
                ' guard. The other columns are read as text through IIf.
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                DtPengalaman.Rows.Clear()
                Dim nmcom As String = "", tgcom As String = "", ssdcom As String = "", usaha As String = "", cdjab As String = "",
                    cdjabak As String = "", gjpk1 As String = "", gjakh1 As String = "", tgk1 As String = "", ask As String = ""
                Do While Dr1.Read()
                    nmcom = ""
                    tgcom = ""
                    ssdcom = ""
                    usaha = ""
                    cdjab = ""
                    cdjabak = ""
                    gjpk1 = ""
                    gjakh1 = ""
                    tgk1 = ""
                    ask = ""
                    nmcom = IIf(IsDBNull(Dr1("nm_com")), "", Dr1("nm_com"))
                    tgcom = If(IsDBNull(Dr1("drpek")), 0, Dr1.GetInt32("drpek"))
                    ssdcom = If(IsDBNull(Dr1("samp_p")), 0, Dr1.GetInt32("samp_p"))
                    usaha = IIf(IsDBNull(Dr1("usaha")), "", Dr1("usaha"))
                    cdjab = IIf(IsDBNull(Dr1("cd_jab")), "", Dr1("cd_jab"))
                    cdjabak = IIf(IsDBNull(Dr1("cd_jabak")), "", Dr1("cd_jabak"))
                    ' The Int32 values are stored as strings, so a NULL gaj_p or gaj_ak shows as
                    ' "0" in columns 7 and 8.
                    gjpk1 = If(IsDBNull(Dr1("gaj_p")), 0, Dr1.GetInt32("gaj_p"))
                    gjakh1 = If(IsDBNull(Dr1("gaj_ak")), 0, Dr1.GetInt32("gaj_ak"))
                    tgk1 = IIf(IsDBNull(Dr1("tug_ak")), "", Dr1("tug_ak"))
                    ask = IIf(IsDBNull(Dr1("als_k")), "", Dr1("als_k"))
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    RbE += 1
                    Dim DRNew As DataRow = DtPengalaman.NewRow()
                    ' Column order in DtPengalaman differs from the select order. drpek goes to
                    ' column 1, samp_p to 2 and nm_com to 3. Columns 11 and 12 are left unset, and
                    ' line goes to 13.
                    DRNew(0) = RbE
                    DRNew(3) = nmcom
                    DRNew(1) = tgcom
                    DRNew(2) = ssdcom
                    DRNew(4) = usaha
                    DRNew(5) = cdjab
                    DRNew(6) = cdjabak
                    DRNew(7) = gjpk1
                    DRNew(8) = gjakh1
                    DRNew(9) = tgk1
                    DRNew(10) = ask
                    DRNew(13) = IntLine
                    DtPengalaman.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'Pengalaman
                'Referensi
                mySQL = "Select distinct `nik`,`nama`,`alamat`,`cd_jab`,`line` from apkp_refrensi where  `nik`=@nik and `branch`=@branch "
                ' nama, alamat and cd_jab go into columns 1 to 3 of DtReferensi as text. line goes
                ' to column 6.
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                DtReferensi.Rows.Clear()
                Dim ref As String = "", almrf As String = "", cdjabrf As String = ""
                Do While Dr1.Read()
                    ref = ""
                    almrf = ""
                    cdjabrf = ""
                    ref = IIf(IsDBNull(Dr1("nama")), "", Dr1("nama"))
                    almrf = IIf(IsDBNull(Dr1("alamat")), "", Dr1("alamat"))
                    cdjabrf = IIf(IsDBNull(Dr1("cd_jab")), "", Dr1("cd_jab"))
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    RbF += 1
                    Dim DRNew As DataRow = DtReferensi.NewRow()
                    DRNew(0) = RbF
                    DRNew(1) = ref
                    DRNew(2) = almrf
                    DRNew(3) = cdjabrf
                    DRNew(6) = IntLine
                    DtReferensi.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'Referensi
                'Keluarga
                mySQL = "Select distinct `nik`,`nama`,`jns_kelamin`,`thn_lhr`,`cd_jab`,`cd_pend`, `pekerjaan`,`line`  from apkk_sdrkdg where `nik`=@nik and `branch`=@branch "
                ' thn_lhr is read as text here, not through GetInt32. cd_pend goes to column 4,
                ' pekerjaan to 5 and cd_jab to 6, with line in column 9.
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                DtKeluarga.Rows.Clear()
                Dim nmakel As String, jnskelamin As String, thnlhrkel As String, cdjabkel As String, pdkkel As String,
                    pekerjaankel As String
                cdjab = ""
                Do While Dr1.Read()
                    nmakel = ""
                    jnskelamin = ""
                    thnlhrkel = ""
                    cdjabkel = ""
                    pdkkel = ""
                    pekerjaankel = ""
                    nmakel = IIf(IsDBNull(Dr1("nama")), "", Dr1("nama"))
                    jnskelamin = IIf(IsDBNull(Dr1("jns_kelamin")), "", Dr1("jns_kelamin"))
                    thnlhrkel = IIf(IsDBNull(Dr1("thn_lhr")), "", Dr1("thn_lhr"))
                    cdjabkel = IIf(IsDBNull(Dr1("cd_jab")), "", Dr1("cd_jab"))
                    pdkkel = IIf(IsDBNull(Dr1("cd_pend")), "", Dr1("cd_pend"))
                    pekerjaankel = IIf(IsDBNull(Dr1("pekerjaan")), "", Dr1("pekerjaan"))
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    RbG += 1
                    Dim DRNew As DataRow = DtKeluarga.NewRow()
                    ' RbG numbers the rows of DtKeluarga from 1 in read order, the same way as the
                    ' other blocks.
                    DRNew(0) = RbG
                    DRNew(1) = nmakel
                    DRNew(2) = jnskelamin
                    DRNew(3) = thnlhrkel
                    DRNew(6) = cdjabkel
                    DRNew(4) = pdkkel
                    DRNew(5) = pekerjaankel
                    DRNew(9) = IntLine
                    DtKeluarga.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'Keluarga
                'Kenalan diluar
                mySQL = "Select distinct `nik`,`nama`,`cd_jab`,`hubungan`,`pekerjaan`, `line`  from apkk_sdrknln where  `nik`=@nik and `branch`=@branch "
                ' Values are placed by index: column 3 gets the cd_jab value and column 4 the
                ' hubungan value, with line in column 7 of DtKenalan.
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                DtKenalan.Rows.Clear()
                Dim nmkenalan As String = "", pekerjaan1 As String = "", hubungan As String = "", cd_jabkenalan As String = ""
                Do While Dr1.Read()
                    nmkenalan = ""
                    pekerjaan1 = ""
                    hubungan = ""
                    cd_jabkenalan = ""
                    nmkenalan = IIf(IsDBNull(Dr1("nama")), "", Dr1("nama"))
                    pekerjaan1 = IIf(IsDBNull(Dr1("pekerjaan")), "", Dr1("pekerjaan"))
                    hubungan = IIf(IsDBNull(Dr1("cd_jab")), "", Dr1("cd_jab"))
                    cd_jabkenalan = IIf(IsDBNull(Dr1("hubungan")), "", Dr1("hubungan"))
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    RbH += 1
                    Dim DRNew As DataRow = DtKenalan.NewRow()
                    DRNew(0) = RbH
                    DRNew(1) = nmkenalan
                    DRNew(2) = pekerjaan1
                    DRNew(3) = hubungan
                    DRNew(4) = cd_jabkenalan
                    DRNew(7) = IntLine
                    DtKenalan.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'kenalan diluar
                'Kegiatan
                Dim nmorg As String = "", drorgiatan As String = "", smporgiatan As String = "", lokasi As String = "", telpkeg As String = "",
                    jkeg As String = "", cabkeg As String = ""

                ' dari and sampai use the If/GetInt32 guard. telepon uses IIf with 0, so a NULL
                ' telepon becomes "0" rather than "".
                mySQL = "Select distinct `nik`,`nama`,`dari`,`sampai`,`alamat`,`cd_jab`,`telepon`,`jns_organisasi`,`line` from apk_kegiatan where `nik`=@nik and `branch`=@branch "
                myCommand = New MySqlCommand(mySQL, mycn)
                myCommand.Parameters.AddWithValue("@nik", strnik)
                myCommand.Parameters.AddWithValue("@branch", strgbra)
                Dr1 = myCommand.ExecuteReader
                DtKegiatan.Rows.Clear()
                Do While Dr1.Read()
                    nmorg = ""
                    drorgiatan = ""
                    smporgiatan = ""
                    lokasi = ""
                    telpkeg = ""
                    jkeg = ""
                    cabkeg = ""
                    nmorg = IIf(IsDBNull(Dr1("nama")), "", Dr1("nama"))
                    drorgiatan = If(IsDBNull(Dr1("dari")), 0, Dr1.GetInt32("dari"))
                    smporgiatan = If(IsDBNull(Dr1("sampai")), 0, Dr1.GetInt32("sampai"))
                    lokasi = IIf(IsDBNull(Dr1("alamat")), "", Dr1("alamat"))
                    telpkeg = IIf(IsDBNull(Dr1("telepon")), 0, Dr1("telepon"))
                    jkeg = IIf(IsDBNull(Dr1("jns_organisasi")), "", Dr1("jns_organisasi"))
                    cabkeg = IIf(IsDBNull(Dr1("cd_jab")), "", Dr1("cd_jab"))
                    IntLine = If(IsDBNull(Dr1("line")), 0, Dr1.GetInt16("line"))
                    RbJ += 1
                    Dim DRNew As DataRow = DtKegiatan.NewRow()
                    ' The seven values go into columns 1 to 7 of DtKegiatan in read order. line
                    ' goes to column 10.
                    DRNew(0) = RbJ
                    DRNew(1) = nmorg
                    DRNew(2) = drorgiatan
                    DRNew(3) = smporgiatan
                    DRNew(4) = lokasi
                    DRNew(5) = telpkeg
                    DRNew(6) = jkeg
                    DRNew(7) = cabkeg
                    DRNew(10) = IntLine
                    DtKegiatan.Rows.Add(DRNew)
                Loop
                Dr1.Close()
                'Kegiatan
            End If
        Catch myerror As Exception
            ' Any failure in opening, querying or filling controls ends up here and only shows the
            ' message. BolStatus keeps the value it had reached, so a failure in a detail query
            ' still returns True and the toolbar and grid block below still runs.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Close runs on both the normal path and the error path, because the Catch does not
        ' rethrow.
        mycn.Close()
        If BolStatus = True Then
            ' Tool 2 and the row selectors are turned on only when dst differs from "006" and
            ' intDelete is 1. Example: dst "006" with intDelete 1 takes the Else branch and turns
            ' row selectors off on all eight grids. dst "" with intDelete 1 turns them on.
            If Not OldStrdst = "006" And intDelete = 1 Then
                TbarM.Tools.Item(2).SharedProps.Enabled = True
                ' Each grid's first band gets row selectors through its Override. The same eight
                ' grids are switched in both branches.
                GrdFormal.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
                GrdBahasa.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
                GrdIFormal.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
                Grdkeahilan.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
                grdkegiatan.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
                grdkenalan.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
                GrdRef.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
                grdsk.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.True
            Else
                ' In this branch tool 2 stays disabled from the start of the method, and the row
                ' selectors are switched off.
                GrdFormal.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
                GrdBahasa.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
                GrdIFormal.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
                Grdkeahilan.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
                grdkegiatan.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
                grdkenalan.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
                GrdRef.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
                grdsk.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False
            End If
        End If
        Cursor = Cursors.Default
        ' True only if the main apk_pribadi query returned a row. An error thrown after that point
        ' does not change it.
        Return BolStatus
    End Function
End Class
