' Validates one person record on the FrmAkj form, then saves it to MySQL or deletes it. PSaved
' commits pending grid edits and turns lookup combos and radio groups into stored codes. It runs
' the required-field checks, then gets the NIK key: a new record builds one from a generated
' running number, and an existing record reads it from TBoxNik. It writes apk_pribadi with an
' INSERT, an UPDATE of changed fields or a DELETE, then one statement per grid row. Column groups
' are written only for tabs whose header fore color is red, and values go through numbered
' parameters built by the Prm helper.
Imports MySql.Data.MySqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Partial Public Class FrmAkj
    Inherits Form

    Private Sub PSaved(ByVal strstat As String)
        ' Receives the running number from F_Generate. It is read only when boobaru is True, and
        ' on that path a zero value ends the method before the NIK is built.
        Dim iResult As Integer
        ' The wait cursor is set first because the rest can block on two database connections.
        ' Each Exit Sub below resets the cursor itself.
        Me.Cursor = Cursors.WaitCursor

        ' UpdateData commits any cell still in edit mode to the grid's data. The grid checks and
        ' row loops below read Cells(n).Text and Value, so without these calls an edit still open
        ' in a cell could be missed by both.
        GrdBahasa.UpdateData()
        GrdExp.UpdateData()
        GrdFormal.UpdateData()
        GrdIFormal.UpdateData()
        Grdkeahilan.UpdateData()
        grdkegiatan.UpdateData()
        grdkenalan.UpdateData()
        GrdRef.UpdateData()
        grdsk.UpdateData()

        ' stats collects failures from the required-field checks. The checks do not stop at the
        ' first failure, so every missing field gets its error icon or message in one pass, and
        ' the method returns once all have run.
        Dim stats As Boolean = False

        ' EMC is used only to call F_Generate in the new-record branch.
        Dim EMC As New ObteNiaTra
        Dim Conn As MySqlConnection

        ' sqlParams holds the parameters for the one statement being built. It is cleared before
        ' each new statement, so numbering starts again at @p0 and each command gets only the
        ' values its own text refers to.
        Dim sqlParams As New List(Of MySqlParameter)
        ' Prm adds a value to sqlParams and returns the placeholder to splice into the SQL text.
        ' On an empty list the first call returns "@p0" and the second returns "@p1". The name
        ' comes from the list count before the add, so names stay unique until the next Clear. The
        ' code never builds SQL by pasting user text except the JHT and JP literals, which can
        ' only be "0" or "1".
        Dim Prm As Func(Of String, String) = Function(value As String)
                                                 Dim strName As String = "@p" & sqlParams.Count
                                                 ' If(value, "") turns Nothing into an empty string,
                                                 ' so a missing value is stored as '' rather than SQL
                                                 ' NULL. The only NULLs this method writes are the
                                                 ' literal contract-date nulls in the update branch.
                                                 sqlParams.Add(New MySqlParameter(strName, If(value, "")))
                                                 Return strName
                                             End Function

        ' The scalar locals are grouped roughly by form tab. Most of the ones not initialized here
        ' are assigned between the validation block and the save, so they are read only after
        ' stats has been found False.
        Dim stragama, stralamat, stralmt_hub, stralmt_hub2, stralasan_daerah, stralasan_ganti, stralasan_jln, stralasan_kerjamlm, stralasan_lembur, stralasan_shift As String
        Dim stralmt_anak1, stralmt_anak2, stralmt_anak3, stralmt_ayah, stralmt_ibu, stralmt_istri, stralmt_suami, strperush, JHT, JP, strDrPen, strsnik As String
        Dim strluar_p, strgelar, strhby, strhub_hub, strhub_hub2, strintv, strintv_ket, strIpk, strlembur, strjml_hut As String
        ' straks and strDirekam start empty, so if neither radio in their group is checked, an
        ' empty string is written to jns_kl or warga_type. Neither group is checked by the
        ' validation block.
        Dim straks As String = ""
        strperush = ""
        Dim strjns_pek, strJurusan, strcd_branch, strcd_dep, strjbtn, strlingk, strkep_pnrm, strkerja, strshift, strket_kondisi, strketurunan, strlembur_s, strlingk_pekerjaan, strLt, strDiPeriksa, strmul_krj As String
        Dim strNamek, strNmPend, stsNamek, strnm_hub, strnm_hub2, strnm_anak1, strnm_anak2, strnm_anak3, strnm_ayah, strnm_ibu, strnm_istri, strnm_suami As String
        Dim strno_ktp, strno_sim, strPelamar, strPend, strpdd_a, strpeng_samp, strpenj_singkat, strpnrm_ket, strrefensi, strSampPen, strsogah, strsts_kawin, strsts_rmh As String
        Dim strtelp_istri, strtlp_hp, strtgl_mskkrj, strtglahr_kontrak, strtglawl_kontrak, strtglhr_anak1, strtglhr_anak2, strtglhr_anak3, strtglhr_ayah, strtglhr_ibu, strtglhr_istri, strtglhr_suami, strtgl_lhr As String
        Dim strtlp_anak1, strtlp_anak2, strtlp_anak3, strtlp_ayah, strtlp_ibu, strtlp_suami, stralasn_p, strtmplahir As String
        Dim strtmplhr_anak1, strtmplhr_anak2, strtmplhr_anak3, strtmplhr_ayah, strtmplhr_ibu, strtmplhr_istri, strtmplhr_suami As String
        Dim strDirekam As String = ""
        ' The lookup results and radio-group codes start as empty strings. A combo whose text
        ' matches no lookup row, or a radio group with nothing checked, then writes '' instead of
        ' Nothing. The status checks for strPelamar, strsogah and strDiPeriksa rely on this empty
        ' default.
        strpdd_a = ""
        strgelar = ""
        strrefensi = ""
        strnm_hub = ""
        strhub_hub = ""
        stralmt_hub = ""
        strnm_hub2 = ""
        strhub_hub2 = ""
        stralmt_hub2 = ""
        strDiPeriksa = ""
        strcd_branch = ""
        strcd_dep = ""
        strjbtn = ""
        strlingk = ""
        strlembur = ""
        strkerja = ""
        strlembur_s = ""
        strluar_p = ""
        strPelamar = ""
        strshift = ""
        strsogah = ""
        stralasn_p = ""

        ' These are scratch variables for the grid loops, overwritten for every row. A value from
        ' an earlier row never carries over, because each loop assigns every field it uses before
        ' building SQL.
        Dim strKeterangan, strBerbicara, strMembaca, strMenulis, strSkill As String
        Dim strAlasanKeluar, strJabAwal, strJabAkhir, strDrPek, strGajiAkhir, strGajiAwal, strNmCom, strSampPek, strTugas, strUsaha As String
        Dim strAlmtRef, strJabRef, strNmRef As String
        Dim strJabSdr, strPendSdr, strJnsKelamin, strNmSdr, strPekerjaanSdr, strThnLhr As String
        Dim strHubungan, strJabKenalan, strNmKenalan, strPekerjaan As String
        Dim strAlamatKeg, strDari, strStatusmenjabat, strDeskripsi, strKegiatan, strSampai, strTelepon As String
        ' The state, edit and line cells are converted to Short. A line value above 32767 or below
        ' -32768 cannot be held, and a conversion failure raises an exception caught by the outer
        ' handler.
        Dim iRowState, iRowEdit, iRowLine As Short

        ' JHT and JP become the literal text "1" or "0". They are spliced straight into the INSERT
        ' and UPDATE SQL without Prm, which is possible only because these two literals are the
        ' only values they can take.
        If ChkJHT.Checked = True Then
            JHT = "1"
        Else
            JHT = "0"
        End If
        If ChkJP.Checked = True Then
            JP = "1"
        Else
            JP = "0"
        End If
        ' Each lookup combo shows a description in column 0 and keeps the stored code in column 1.
        ' The loop trims both the typed text and each row's column 0 and takes the code from the
        ' first row that matches. For example, if the text is "Manager " and row 2 holds "Manager"
        ' in column 0, the code is row 2's column 1. If no row matches, the code stays "", and
        ' that empty string is what gets saved.
        For I As Integer = 0 To cbopend.Rows.Count - 1
            If cbopend.Text.Trim = cbopend.Rows(I).Cells(0).Value.ToString.Trim Then
                strpdd_a = cbopend.Rows(I).Cells(1).Value
                Exit For
            End If
        Next
        ' CboCab gives strcd_branch, which is written to the cd_branch column. It is a different
        ' value from strgbra, which keys every row by branch.
        For I As Integer = 0 To CboCab.Rows.Count - 1
            If CboCab.Text.Trim = CboCab.Rows(I).Cells(0).Value.ToString.Trim Then
                strcd_branch = CboCab.Rows(I).Cells(1).Value
                Exit For
            End If
        Next
        ' CboDep gives strcd_dep, which is stored in cd_dep.
        For I As Integer = 0 To CboDep.Rows.Count - 1
            If CboDep.Text.Trim = CboDep.Rows(I).Cells(0).Value.ToString.Trim Then
                strcd_dep = CboDep.Rows(I).Cells(1).Value
                Exit For
            End If
        Next
        ' CBoBag gives strperush, which is stored in the cd_bagian column even though the variable
        ' name differs.
        For I As Integer = 0 To CBoBag.Rows.Count - 1
            If CBoBag.Text.Trim = CBoBag.Rows(I).Cells(0).Value.ToString.Trim Then
                strperush = CBoBag.Rows(I).Cells(1).Value
                Exit For
            End If
        Next
        ' cbolevel gives strlingk, which is stored in cd_level.
        For I As Integer = 0 To cbolevel.Rows.Count - 1
            If cbolevel.Text.Trim = cbolevel.Rows(I).Cells(0).Value.ToString.Trim Then
                strlingk = cbolevel.Rows(I).Cells(1).Value
                Exit For
            End If
        Next
        ' cbojab gives strjbtn, which is stored in cd_jab of apk_pribadi.
        For I As Integer = 0 To cbojab.Rows.Count - 1
            If cbojab.Text.Trim = cbojab.Rows(I).Cells(0).Value.ToString.Trim Then
                strjbtn = cbojab.Rows(I).Cells(1).Value
                Exit For
            End If
        Next

        ' The name check runs only in full-save mode. The error set here is erased by
        ' ErrProv.Clear further down, which is why the same error is set again right after that
        ' Clear.
        If TBoxNama.Text.Trim = "" And strstat = "" Then
            ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
            stats = True
        End If
        ' The two gender radios give "1" or "2" in straks, which is written to the jns_kl column.
        If rbtnjk1.Checked = True Then straks = "1"
        If rbtnjk2.Checked = True Then straks = "2"
        ' The RBtnKw pair sets strDirekam, which is written to warga_type. The same assignments
        ' are repeated lower down with the same result.
        If RBtnKw1.Checked = True Then strDirekam = "1"
        If RBtnKw2.Checked = True Then strDirekam = "2"

        If RBtnKw2.Checked = True Then strDirekam = "2"
        ' The applicant status takes "1" to "4" from four radios and goes to the pelamar column.
        ' If none is checked the value stays "", and the status checks report that.
        If rbtnpelamar1.Checked = True Then strPelamar = "1"
        If rbtnpelamar2.Checked = True Then strPelamar = "2"
        If rbtnpelamar3.Checked = True Then strPelamar = "3"
        If rbtnpelamar4.Checked = True Then strPelamar = "4"

        ' strsogah holds the employee status ("1" to "4") written to sts_kywn. The value "3" alone
        ' keeps the contract start and end dates and adds the contract columns to the INSERT.
        If rbtnstskaryawan1.Checked = True Then strsogah = "1"
        If rbtnstskaryawan2.Checked = True Then strsogah = "2"
        If rbtnstskaryawan3.Checked = True Then strsogah = "3"
        If rbtnstskaryawan4.Checked = True Then strsogah = "4"

        ' strDiPeriksa holds the probation choice stored in ms_percb.
        If rbtnpercobaan1.Checked = True Then strDiPeriksa = "1"
        If rbtnpercobaan2.Checked = True Then strDiPeriksa = "2"
        If RBtnKw1.Checked = True Then strDirekam = "1"
        If RBtnKw2.Checked = True Then strDirekam = "2"

        ' The work-condition answers are mapped as follows: shift into strshift for kerja_shift,
        ' rotation into strluar_p for ganti_rotasi, overtime into strlembur_s for lembur, and
        ' night work into strkerja for kerja_malam. Travel goes into strlembur for jln_daerah, and
        ' placement into stralasn_p for tmp_daerah. Keep these pairings when editing either the
        ' INSERT or the UPDATE blocks.
        If Rbtshift1.Checked = True Then strshift = "1"
        If Rbtshift2.Checked = True Then strshift = "2"

        If Rbtrotasi1.Checked = True Then strluar_p = "1"
        If Rbtrotasi2.Checked = True Then strluar_p = "2"

        If Rbtlembur1.Checked = True Then strlembur_s = "1"
        If Rbtlembur2.Checked = True Then strlembur_s = "2"

        If Rbtkerjamlm1.Checked = True Then strkerja = "1"
        If Rbtkerjamlm2.Checked = True Then strkerja = "2"

        If Rbtperjalanan1.Checked = True Then strlembur = "1"
        If Rbtperjalanan2.Checked = True Then strlembur = "2"

        If Rbtditempatkan1.Checked = True Then stralasn_p = "1"
        If Rbtditempatkan2.Checked = True Then stralasn_p = "2"

        ' strNamek holds the person's name for the apk_pribadi INSERT. Once that statement has
        ' run, the informal-education and language loops reuse the same variable for row values.
        strNamek = TBoxNama.Text
        strtmplahir = Tboxtmplhr.Text

        strketurunan = TboxKeturunan.Text


        ' Clearing removes icons left by an earlier save attempt, so only problems found in this
        ' pass stay visible.
        ErrProv.Clear()
        ' This puts back the name error set before the Clear. Because stats is True only after
        ' that earlier check, the name icon reappears only when the name really was missing.
        If stats = True Then ErrProv.SetError(TBoxNama, "Nama tidak boleh kosong")
        ' The required-field block runs only when strstat is empty. Text fields get an
        ' ErrorProvider icon beside the control, while grids and status selections, which have no
        ' single control to mark, use a MessageBox. Every failure sets stats, and each MessageBox
        ' opens in turn.
        If strstat = "" Then
            If Tboxtmplhr.Text.Trim = "" Then
                ErrProv.SetError(Tboxtmplhr, "Tempat Lahir harus diisi")
                stats = True
            End If
            ' An unset birth date is detected by comparing the picker value with today at
            ' midnight. The test matches only when the value equals today's date with a zero time
            ' part, so any other date, including a real birthday falling today, counts as filled
            ' in, and a matching value counts as empty.
            If DTPTgl.Value = Now.Date Then
                ErrProv.SetError(DTPTgl, "Tgl Lahir harus diisi")
                stats = True
            End If
            If TboxKTP.Text.Trim = "" Then
                ErrProv.SetError(TboxKTP, "KTP harus diisi")
                stats = True
            End If
            If TBoxAlmt.Text.Trim = "" Then
                ErrProv.SetError(TBoxAlmt, "Alamat harus diisi")
                stats = True
            End If
            If TboxKeturunan.Text.Trim = "" Then
                ErrProv.SetError(TboxKeturunan, "Keturunan harus diisi")
                stats = True
            End If
            If CBoxAgama.Text.Trim = "" Then
                ErrProv.SetError(CBoxAgama, "Agama harus diisi")
                stats = True
            End If
            If CBoKawin.Text.Trim = "" Then
                ErrProv.SetError(CBoKawin, "Status Perkawinan harus diisi")
                stats = True
            End If
            If TBoxTelp.Text.Trim = "" Then
                ErrProv.SetError(TBoxTelp, "Tlp / Hp harus diisi")
                stats = True
            End If
            If cborumah.Text.Trim = "" Then
                ErrProv.SetError(cborumah, "Status Rumah harus diisi")
                stats = True
            End If
            If TboxHobby.Text.Trim = "" Then
                ErrProv.SetError(TboxHobby, "Hobby harus diisi")
                stats = True
            End If
            If cbopend.Text.Trim = "" Then
                ErrProv.SetError(cbopend, "Pendidikan Terakhir harus diisi")
                stats = True
            End If
            If TboxKaos.Text.Trim = "" Then
                ErrProv.SetError(TboxKaos, "Ukuran Kemeja / Kaos harus diisi")
                stats = True
            End If
            If TboxSaran.Text.Trim = "" Then
                ErrProv.SetError(TboxSaran, "Siapa yang menyarankan Anda untuk melamar di Perusahaan ini harus diisi")
                stats = True
            End If
            If TBoxNama1.Text.Trim = "" Then
                ErrProv.SetError(TBoxNama1, "Orang yang mudah dihubungin dalam keadaan DARURAT harus diisi")
                stats = True
            End If
            If TBoxHubungan1.Text.Trim = "" Then
                ErrProv.SetError(TBoxHubungan1, "Status hubungan Orang yang mudah dihubungin dalam keadaan DARURAT harus diisi")
                stats = True
            End If
            If TBoxAlamat1.Text.Trim = "" Then
                ErrProv.SetError(TBoxAlamat1, "Alamat Orang yang mudah dihubungin dalam keadaan DARURAT harus diisi")
                stats = True
            End If
            ' The grid passes only if at least one row has non-blank text in column 1. An empty
            ' grid fails, and so does a grid of two rows whose column 1 is blank in both, each
            ' with the same message.
            If GrdFormal.Rows.Count = 0 Then
                MessageBox.Show("Pendidikan Formal harus diisi")
                stats = True
            Else
                Dim slcek As Boolean = False
                For Each rowhk As UltraGridRow In GrdFormal.Rows
                    If rowhk.Cells(1).Text.Trim <> "" Then
                        slcek = True
                    End If
                Next
                If slcek = False Then
                    MessageBox.Show("Pendidikan Formal harus diisi")
                    stats = True
                End If
            End If
            ' The language grid follows the same rule as the formal-education grid: at least one
            ' row with a non-blank column 1.
            If GrdBahasa.Rows.Count = 0 Then
                MessageBox.Show("Keahlian (Bahasa) harus diisi")
                stats = True
            Else
                Dim slcek As Boolean = False
                For Each rowhk As UltraGridRow In GrdBahasa.Rows
                    If rowhk.Cells(1).Text.Trim <> "" Then
                        slcek = True
                    End If
                Next
                If slcek = False Then
                    MessageBox.Show("Keahlian (Bahasa) harus diisi")
                    stats = True
                End If
            End If
            If Cmblps.Text.Trim = "" Then
                ErrProv.SetError(Cmblps, "Lingkungan Pekerjaan yang Anda senangin harus diisi")
                stats = True
            End If
            If Cmbjpk.Text.Trim = "" Then
                ErrProv.SetError(Cmbjpk, "Jenis Pekerjaan yang dikehendaki")
                stats = True
            End If

            If tboxket.Text.Trim = "" Then
                ErrProv.SetError(tboxket, "Keterangan yang dikehendaki")
                stats = True
            End If

            ' Each unanswered radio group sets its error on tboxket. An ErrorProvider keeps one
            ' message per control and each SetError replaces the last, so when several groups are
            ' unanswered, only the last message set is shown there, although every one of them
            ' sets stats.
            If Rbtshift1.Checked = False And Rbtshift2.Checked = False Then
                ErrProv.SetError(tboxket, "Kerja Shiff Apabila diperlukan harus diisi (Pekerjaan-Kondisi)")
                stats = True
            End If
            If Rbtrotasi1.Checked = False And Rbtrotasi2.Checked = False Then
                ErrProv.SetError(tboxket, "Ganti / Rotasi Pekerjaan harus diisi (Pekerjaan-Kondisi)")
                stats = True
            End If
            If Rbtlembur1.Checked = False And Rbtlembur2.Checked = False Then
                ErrProv.SetError(tboxket, "Lembur apabila diperlukan harus diisi (Pekerjaan-Kondisi)")
                stats = True
            End If
            If Rbtkerjamlm1.Checked = False And Rbtkerjamlm2.Checked = False Then
                ErrProv.SetError(tboxket, "Kerja malam apabila diperlukan harus diisi (Pekerjaan-Kondisi)")
                stats = True
            End If
            If Rbtperjalanan1.Checked = False And Rbtperjalanan2.Checked = False Then
                ErrProv.SetError(tboxket, "Perjalanan ke daerah apabila diperlukan harus diisi (Pekerjaan-Kondisi)")
                stats = True
            End If
            If Rbtditempatkan1.Checked = False And Rbtditempatkan2.Checked = False Then
                ErrProv.SetError(tboxket, "Ditempatkan di daerah apabila diperlukan harus diisi (Pekerjaan-Kondisi)")
                stats = True
            End If

            ' The father's and mother's fields are required. The spouse and children fields are
            ' not checked, so their values, including picker dates that were never changed, are
            ' saved as they are.
            If tboxayah.Text.Trim = "" Then
                ErrProv.SetError(tboxayah, "Nama Ayah harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            If tboxtlhrayah.Text.Trim = "" Then
                ErrProv.SetError(tboxtlhrayah, "Tempat Lahir Ayah harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            ' The parents' birth-date pickers use the same today-at-midnight test as the
            ' applicant's own birth date.
            If dtglayah.Value = Now.Date Then
                ErrProv.SetError(dtglayah, "Tgl Lahir Ayah harus diisi")
                stats = True
            End If
            If tboxsukuayah.Text.Trim = "" Then
                ErrProv.SetError(tboxsukuayah, "Suku Ayah harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            If tboxpddayah.Text.Trim = "" Then
                ErrProv.SetError(tboxpddayah, "Pendidikan Ayah harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            If tboxalmayah.Text.Trim = "" Then
                ErrProv.SetError(tboxalmayah, "Alamat Ayah harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            If tboxibu.Text.Trim = "" Then
                ErrProv.SetError(tboxibu, "Nama Ibu harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            If tboxtlhribu.Text.Trim = "" Then
                ErrProv.SetError(tboxtlhribu, "Tempat Lahir Ibu harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            If dtglibu.Value = Now.Date Then
                ErrProv.SetError(dtglibu, "Tgl Lahir Ibu harus diisi")
                stats = True
            End If
            If tboxsukuibu.Text.Trim = "" Then
                ErrProv.SetError(tboxsukuibu, "Suku Ibu harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            If tboxpddibu.Text.Trim = "" Then
                ErrProv.SetError(tboxpddibu, "Pendidikan Ibu harus diisi (Keluarga-Keluarga)")
                stats = True
            End If
            If tboxalmibu.Text.Trim = "" Then
                ErrProv.SetError(tboxalmibu, "Alamat Ibu harus diisi (Keluarga-Keluarga)")
                stats = True
            End If

            ' The status-tab text fields are checked for blank trimmed text and marked with icons.
            ' The radio and combo selections on that tab are reported by message boxes instead.
            If tboxkeputusan.Text.Trim = "" Then
                ErrProv.SetError(tboxkeputusan, "Keputusan Penerimaan Oleh harus diisi (Status)")
                stats = True
            End If
            If CBoxTHR.Text.Trim = "" Then
                ErrProv.SetError(CBoxTHR, "THR harus diisi (Status)")
                stats = True
            End If
            If CBoxPPH.Text.Trim = "" Then
                ErrProv.SetError(CBoxPPH, "PPH harus diisi (Status)")
                stats = True
            End If

            If tboxwawancara.Text.Trim = "" Then
                ErrProv.SetError(tboxwawancara, "Wawancara oleh harus diisi (Status)")
                stats = True
            End If

            ' These rely on the "" defaults set at the top. A status radio group with nothing
            ' checked leaves its variable empty and is reported here.
            If strPelamar = "" Then
                MessageBox.Show("Status - Status Pelamar harus dipilih")
                stats = True
            End If

            If strsogah = "" Then
                MessageBox.Show("Status - Status Karyawan harus dipilih")
                stats = True
            End If
            If strDiPeriksa = "" Then
                MessageBox.Show("Status - Masa percobaan harus dipilih")
                stats = True
            End If
            ' The combo checks look only at the displayed text and do not trim it. Text that
            ' matched no lookup row passes here while its code variable stays "", and that empty
            ' code is what gets saved.
            If CboCab.Text = "" Then
                MessageBox.Show("Status - Cabang harus dipilih")
                stats = True
            End If
            If CboDep.Text = "" Then
                MessageBox.Show("Status - Departemen harus dipilih")
                stats = True
            End If
            If cbojab.Text = "" Then
                MessageBox.Show("Status - Jabatan harus dipilih")
                stats = True
            End If

            If CBoBag.Text = "" Then
                MessageBox.Show("Status - Bagian harus dipilih")
                stats = True
            End If

        End If

        ' Any failed check ends the method here, before either connection is opened. Nothing is
        ' written, and PClear is not called, so the form keeps what the user entered.
        If stats = True Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' mySQL is a field, not a local. It is reset so that the update branch's "empty means
        ' first assignment" test starts clean.
        mySQL = ""

        ' MMyy gives four characters, the two-digit month and then the two-digit year of the
        ' start-of-work date. These become the tail of a newly generated NIK.
        strsnik = dtglmskkerja.Value.ToString("MMyy")
        strno_ktp = TboxKTP.Text
        ' Dates are stored as eight-digit yyyyMMdd strings, year first. The update branch compares
        ' the same formatted strings, so differences in time of day never count as a change.
        strtgl_lhr = DTPTgl.Value.ToString("yyyyMMdd")
        strno_sim = tboxsim.Text
        stralamat = TBoxAlmt.Text
        strsts_rmh = cborumah.Text
        strhby = TboxHobby.Text
        strgelar = TboxGelar.Text
        strrefensi = TboxSaran.Text
        strnm_hub = TBoxNama1.Text
        strhub_hub = TBoxHubungan1.Text
        stralmt_hub = TBoxAlamat1.Text
        strnm_hub2 = TboxNama2.Text
        strhub_hub2 = TBoxHubungan2.Text
        stralmt_hub2 = TBoxAlamat2.Text

        stragama = CBoxAgama.Text
        strsts_kawin = CBoKawin.Text
        strtlp_hp = TBoxTelp.Text
        strlingk_pekerjaan = Cmblps.Text
        strjns_pek = Cmbjpk.Text
        strket_kondisi = tboxket.Text
        stralasan_shift = txtboxshift1.Text
        stralasan_ganti = txtboxrotasi.Text
        stralasan_lembur = txtboxlembur.Text
        stralasan_kerjamlm = txtboxkerjamlm.Text
        stralasan_jln = txtboxperjalanan.Text
        stralasan_daerah = txtboxtempat.Text

        ' The family pickers always hold a date, so a formatted date is produced for the spouse
        ' and each child even when their names are blank. The INSERT writes those dates as they
        ' are.
        strnm_ayah = tboxayah.Text
        strtmplhr_ayah = tboxtlhrayah.Text
        strtglhr_ayah = dtglayah.Value.ToString("yyyyMMdd")
        stralmt_ayah = tboxalmayah.Text
        strtlp_ayah = tboxtelpayah.Text
        strnm_ibu = tboxibu.Text
        strtmplhr_ibu = tboxtlhribu.Text
        strtglhr_ibu = dtglibu.Value.ToString("yyyyMMdd")
        stralmt_ibu = tboxalmibu.Text
        strtlp_ibu = tboxtelpibu.Text
        strnm_suami = Tboxsuami.Text
        strtmplhr_suami = tboxtlhsuami.Text
        strtglhr_suami = dtglsuami.Value.ToString("yyyyMMdd")
        stralmt_suami = tboxalmsuami.Text
        strtlp_suami = tboxtelpsuami.Text
        strnm_istri = tboxistri.Text
        strtmplhr_istri = tboxtlhristri.Text
        strtglhr_istri = dtglistri.Value.ToString("yyyyMMdd")
        stralmt_istri = tboxalmistri.Text
        strtelp_istri = tboxtelpistri.Text
        strnm_anak1 = tboxanak1.Text
        strtmplhr_anak1 = tboxtlhranak1.Text
        strtglhr_anak1 = dtglanak1.Value.ToString("yyyyMMdd")
        stralmt_anak1 = tboxalmanak1.Text
        strtlp_anak1 = tboxtelpanak1.Text
        strnm_anak2 = tboxanak2.Text
        strtmplhr_anak2 = tboxtlhranak2.Text
        strtglhr_anak2 = dtglanak2.Value.ToString("yyyyMMdd")
        stralmt_anak2 = tboxalmanak2.Text
        strtlp_anak2 = tboxtelpanak2.Text
        strnm_anak3 = tboxanak3.Text
        strtmplhr_anak3 = tboxtlhranak3.Text
        strtglhr_anak3 = dtglanak3.Value.ToString("yyyyMMdd")
        stralmt_anak3 = tboxalmanak3.Text
        strtlp_anak3 = tboxtelpanak3.Text


        strpeng_samp = tboxpengsamp.Text
        strjml_hut = tboxjml_hut.Text
        strmul_krj = tboxmulkrj.Text
        strpenj_singkat = tboxpenjsingkat.Text
        ' The contract dates are formatted here but kept only when strsogah is "3". Otherwise the
        ' next block clears them.
        strtglawl_kontrak = dtglawalstskaryawan.Value.ToString("yyyyMMdd")
        strtglahr_kontrak = dtglakhirstskaryawan.Value.ToString("yyyyMMdd")
        strtgl_mskkrj = dtglmskkerja.Value.ToString("yyyyMMdd")
        strintv = tboxwawancara.Text
        strintv_ket = tboxketerangan.Text
        strkep_pnrm = tboxkeputusan.Text
        strpnrm_ket = tboxketkeputusan.Text


        ' An empty contract date has two effects. The INSERT leaves the contract columns out. The
        ' update branch writes a literal SQL null instead of a parameter.
        If strsogah <> "3" Then
            strtglawl_kontrak = ""
            strtglahr_kontrak = ""
        End If

        '--------------Karyawan Baru
        Conn = New MySqlConnection
        myCommand = New MySqlCommand(mySQL, Conn)
        ' Conn is replaced by the connection F_con returns for the StrdbMain database. It serves
        ' only the running-number step below, and the records themselves go through a second
        ' connection to StrdbPersonalia.
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbMain)
        mySQL = ""
        ' Only a new record needs a generated number. For existing records this block is skipped
        ' and the first connection is never opened.
        If boobaru = True Then
            Try
                Conn.Open()
                ' F_Generate receives strgbra and strformcode and returns an integer. Zero is
                ' treated as "running number not configured", which ends the save before anything
                ' is written.
                iResult = EMC.F_Generate(strgbra, strformcode)
                If iResult = 0 Then
                    MessageBox.Show("Master Running Number belum dikonfiguransi")
                    Conn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Catch ex As Exception
                MessageBox.Show("Error code: " & ex.Message)
                Conn.Close()
                Me.Cursor = Cursors.Default
                Exit Sub
            End Try
            Conn.Close()
        End If
        ' A new NIK is built by joining the running number, strkdpersonalia and the four MMyy
        ' characters. For example, a running number of 57 gives "57", then strkdpersonalia's text,
        ' then the two-digit month and two-digit year of the start date. An existing record keeps
        ' the trimmed TBoxNik text.
        If boobaru = True Then
            stsNamek = iResult & strkdpersonalia & strsnik
        Else
            ' stsNamek is the nik key for every statement below: the delete, the attendance count,
            ' the apk_pribadi insert or update, and every grid row.
            stsNamek = TBoxNik.Text.Trim
        End If
        ' A blank password box is filled with "12345" before saving. The INSERT therefore always
        ' sends a non-empty password_absensi, and the update branch compares that filled value
        ' with OldStrPass.
        If TBoxPass.Text.Trim = "" Then TBoxPass.Text = "12345"
        ' This second connection, to StrdbPersonalia, carries every read and write that follows.
        ' The earlier connection was closed on every path through the new-record block before Conn
        ' is reassigned here.
        Conn = NorneMex1.F_con(Strsvr, strusr, strpass, StrdbPersonalia)
        ' This outer Try catches anything the inner handlers do not. The error message is shown,
        ' and execution still falls through to the final Close, cursor reset and PClear.
        Try
            Conn.Open()
            ' In delete mode the method first counts attendance rows for this branch and NIK. It
            ' removes the person only when that count is zero.
            If strstat = "D" Then
                Dim intjlhabsensi As Integer = 0

                Try
                    sqlParams.Clear()
                    ' COUNT counts rows whose jam_msk is not null for this branch and nik. The
                    ' aggregate returns a single row.
                    mySQL = "select distinct count(`jam_msk`) as jlh from `absensi` where `branch`=" & Prm(strgbra) & " and `nik`=" & Prm(stsNamek)

                    myCommand = New MySqlCommand(mySQL, Conn)
                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                    Dim myReader As MySqlDataReader
                    myReader = myCommand.ExecuteReader
                    ' Always call Read before accessing data.
                    While myReader.Read()
                        ' IIf maps a DBNull count to 0, and the result is converted to Integer. An
                        ' exception anywhere in this inner Try is ignored and leaves intjlhabsensi
                        ' at 0, so the delete below still runs.
                        intjlhabsensi = IIf(IsDBNull(myReader.Item("jlh")), 0, myReader.Item("jlh"))
                    End While

                    ' always call Close when done reading.
                    myReader.Close()
                Catch myerror As Exception
                End Try
                ' Any attendance row blocks the delete. The user is told the person cannot be
                ' removed, and the method returns with the connection closed.
                If intjlhabsensi > 0 Then
                    MessageBox.Show(TBoxNama.Text + " tidak bisa dihapus karna sudah ada absensi")
                    Conn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                sqlParams.Clear()
                ' The delete is keyed on branch and nik and touches only apk_pribadi. The grid
                ' tables are not changed by this statement.
                mySQL = "DELETE FROM apk_pribadi  WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " "
                myCommand = New MySqlCommand(mySQL, Conn)
                myCommand.Parameters.AddRange(sqlParams.ToArray())
                myCommand.ExecuteNonQuery()
            Else
                ' The inner Try covers only the apk_pribadi statement. If it fails, the method
                ' reports the error and returns before any grid row is written.
                Try
                    sqlParams.Clear()
                    ' A new record gets a full INSERT. The column list is built first and the
                    ' VALUES list second, under identical tab conditions, so the two must stay in
                    ' the same order. A column added to one group must be added to the matching
                    ' VALUES group in the same position.
                    If boobaru = True Then
                        ' user_edit, grpe, branch, nik, namek and password_absensi are always
                        ' inserted. The remaining column groups depend on which tab headers are
                        ' red.
                        mySQL = "INSERT INTO apk_pribadi(user_edit,grpe,branch,nik,namek,password_absensi"
                        ' The tab-0 personal columns are included only when that tab's header fore
                        ' color is red. The same test guards the matching values at the VALUES
                        ' stage.
                        If TabCtrl.Tabs(0).Appearance.ForeColor = Color.Red Then
                            mySQL = mySQL & ",kaos,tmplahir,jns_kl,keturunan,tgl_lhr,warga_type,agama,no_ktp,no_SIM,sts_kawin,alamat,tlp_hp,sts_rmh,hby,pend_thr,gelar,refensi,nm_hub,hub_hub,almt_hub,nm_hub2,hub_hub2,almt_hub2"
                        End If
                        ' The work-condition columns need both TabCtrl tab 2 and TabCtr4 tab 2 to
                        ' be red. An And of the two colors guards the matching values too.
                        If TabCtrl.Tabs(2).Appearance.ForeColor = Color.Red And TabCtr4.Tabs(2).Appearance.ForeColor = Color.Red Then
                            mySQL = mySQL & ",lingk_pekerjaan,jns_pek,ket_kondisi,kerja_shift,alasan_shift,ganti_rotasi,alasan_ganti,lembur,alasan_lembur,kerja_malam,alasan_kerjamlm,jln_daerah,alasan_jln,tmp_daerah,alasan_daerah"
                        End If
                        ' The family columns need both TabCtrl tab 3 and TabCtr3 tab 0 to be red.
                        ' This group covers the parents, the spouse, three children, their suku
                        ' and education, and four count fields.
                        If TabCtrl.Tabs(3).Appearance.ForeColor = Color.Red And TabCtr3.Tabs(0).Appearance.ForeColor = Color.Red Then
                            mySQL = mySQL & ",nm_ayah,tmplhr_ayah,tglhr_ayah,almt_ayah,tlp_ayah,nm_ibu,tmplhr_ibu,tglhr_ibu,almt_ibu,tlp_ibu,nm_suami,tmplhr_suami,tglhr_suami,almt_suami,tlp_suami,nm_istri,tmplhr_istri,tglhr_istri,almt_istri,telp_istri,nm_anak1,tmplhr_anak1,tglhr_anak1,almt_anak1,tlp_anak1,nm_anak2,tmplhr_anak2,tglhr_anak2,almt_anak2,tlp_anak2,nm_anak3,tmplhr_anak3,tglhr_anak3,almt_anak3,tlp_anak3,keturunan_ayah,keturunan_ibu,keturunan_suami,keturunan_istri,keturunan_anak1,keturunan_anak2,keturunan_anak3,pendidikan_ayah,pendidikan_ibu,pendidikan_suami,pendidikan_istri,pendidikan_anak1,pendidikan_anak2,pendidikan_anak3,jlh_k_lk,jlh_a_lk,jlh_k_pr,jlh_a_pr"
                        End If
                        ' The tab-5 columns peng_samp, jml_hut, mul_krj and penj_singkat are
                        ' included only when that header is red.
                        If TabCtrl.Tabs(5).Appearance.ForeColor = Color.Red Then
                            mySQL = mySQL & ",peng_samp,jml_hut,mul_krj,penj_singkat"
                        End If
                        ' The status-tab columns come in two forms. The form for strsogah "3" adds
                        ' tglawl_kontrak and tglahr_kontrak right after sts_kywn. The VALUES stage
                        ' picks its form by the same test, so the positions line up.
                        If TabCtrl.Tabs(6).Appearance.ForeColor = Color.Red Then
                            If strsogah <> "3" Then
                                mySQL = mySQL & ",pph,npwp,pelamar,thr, sts_kywn, ms_percb,cd_branch,cd_dep,cd_jab,cd_bagian,cd_level,tgl_mskkrj,intv,intv_ket,kep_pnrm,pnrm_ket,jht,jp"
                            Else
                                mySQL = mySQL & ",pph,npwp,pelamar,thr, sts_kywn, tglawl_kontrak,tglahr_kontrak,ms_percb,cd_branch,cd_dep,cd_jab,cd_bagian,cd_level,tgl_mskkrj,intv,intv_ket,kep_pnrm,pnrm_ket,jht,jp"
                            End If
                        End If
                        ' Prm is called in left-to-right order, so placeholder numbers follow
                        ' column order. With a cleared list, user_edit gets @p0 (strusr), grpe
                        ' @p1, branch @p2, nik @p3 (stsNamek), namek @p4 and password_absensi @p5.
                        ' The first optional group then continues from @p6.
                        mySQL = mySQL & ") VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strNamek) & "," & Prm(TBoxPass.Text)
                        If TabCtrl.Tabs(0).Appearance.ForeColor = Color.Red Then
                            ' The tab-0 values follow the column list. jns_kl takes straks,
                            ' warga_type takes strDirekam, and pend_thr takes the code looked up
                            ' from cbopend, not the combo's text.
                            mySQL = mySQL & "," & Prm(TboxKaos.Text) & "," & Prm(strtmplahir) & "," & Prm(straks) & "," & Prm(strketurunan) & "," & Prm(strtgl_lhr) & "," & Prm(strDirekam) & "," & Prm(stragama) & "," & Prm(strno_ktp) & ", " & Prm(strno_sim) & ", " & Prm(strsts_kawin) & ", " & Prm(stralamat) & ", " & Prm(strtlp_hp) & "," & Prm(strsts_rmh) & "," & Prm(strhby) & "," & Prm(strpdd_a) & ", " & Prm(strgelar) & ", " & Prm(strrefensi) & ", " & Prm(strnm_hub) & "," & Prm(strhub_hub) & "," & Prm(stralmt_hub) & "," & Prm(strnm_hub2) & "," & Prm(strhub_hub2) & ", " & Prm(stralmt_hub2)
                        End If
                        If TabCtrl.Tabs(2).Appearance.ForeColor = Color.Red And TabCtr4.Tabs(2).Appearance.ForeColor = Color.Red Then
                            ' This VALUES order must follow the column order at the column-list
                            ' stage. ganti_rotasi takes strluar_p, lembur takes strlembur_s,
                            ' kerja_malam takes strkerja, jln_daerah takes strlembur and
                            ' tmp_daerah takes stralasn_p.
                            mySQL = mySQL & "," & Prm(strlingk_pekerjaan) & "," & Prm(strjns_pek) & "," & Prm(strket_kondisi) & "," & Prm(strshift) & "," & Prm(stralasan_shift) & "," & Prm(strluar_p) & "," & Prm(stralasan_ganti) & "," & Prm(strlembur_s) & "," & Prm(stralasan_lembur) & "," & Prm(strkerja) & ", " & Prm(stralasan_kerjamlm) & "," & Prm(strlembur) & "," & Prm(stralasan_jln) & "," & Prm(stralasn_p) & "," & Prm(stralasan_daerah)
                        End If
                        If TabCtrl.Tabs(3).Appearance.ForeColor = Color.Red And TabCtr3.Tabs(0).Appearance.ForeColor = Color.Red Then
                            mySQL = mySQL & "," & Prm(strnm_ayah) & "," & Prm(strtmplhr_ayah) & " ," & Prm(strtglhr_ayah) & " ," & Prm(stralmt_ayah) & "," & Prm(strtlp_ayah) & "," & Prm(strnm_ibu) & "," & Prm(strtmplhr_ibu) & " ," & Prm(strtglhr_ibu) & "," & Prm(stralmt_ibu) & ", " & Prm(strtlp_ibu) & "," & Prm(strnm_suami) & "," & Prm(strtmplhr_suami) & "," & Prm(strtglhr_suami) & ", " & Prm(stralmt_suami) & " ," & Prm(strtlp_suami) & "," & Prm(strnm_istri) & "," & Prm(strtmplhr_istri) & " ," & Prm(strtglhr_istri) & "," & Prm(stralmt_istri) & " ," & Prm(strtelp_istri) & " ," & Prm(strnm_anak1) & "," & Prm(strtmplhr_anak1) & " ," & Prm(strtglhr_anak1) & "," & Prm(stralmt_anak1) & " ," & Prm(strtlp_anak1) & " ," & Prm(strnm_anak2) & " ," & Prm(strtmplhr_anak2) & "," & Prm(strtglhr_anak2) & " ," & Prm(stralmt_anak2) & "," & Prm(strtlp_anak2) & "," & Prm(strnm_anak3) & " ," & Prm(strtmplhr_anak3) & "," & Prm(strtglhr_anak3) & " ," & Prm(stralmt_anak3) & " ," & Prm(strtlp_anak3)
                            ' The suku text boxes fill the keturunan_* columns and the pdd boxes
                            ' fill pendidikan_*, in the order father, mother, husband, wife, then
                            ' children 1 to 3.
                            mySQL = mySQL & "," & Prm(tboxsukuayah.Text) & "," & Prm(tboxsukuibu.Text) & "," & Prm(tboxsukusuami.Text) & "," & Prm(tboxsukuistri.Text) & "," & Prm(tboxsukuanak1.Text) & "," & Prm(tboxsukuanak2.Text) & "," & Prm(tboxsukuanak3.Text)
                            mySQL = mySQL & "," & Prm(tboxpddayah.Text) & "," & Prm(tboxpddibu.Text) & "," & Prm(tboxpddsuami.Text) & "," & Prm(tboxpddistri.Text) & "," & Prm(tboxpddanak1.Text) & "," & Prm(tboxpddanak2.Text) & "," & Prm(tboxpddanak3.Text)
                            ' The four count boxes go in as text parameters. Their columns' types
                            ' are left to the database.
                            mySQL = mySQL & "," & Prm(tboxjlhklk.Text) & "," & Prm(tboxjlhalk.Text) & "," & Prm(tboxjlhkpr.Text) & "," & Prm(tboxjlhapr.Text)
                        End If
                        If TabCtrl.Tabs(5).Appearance.ForeColor = Color.Red Then
                            mySQL = mySQL & "," & Prm(strpeng_samp) & "," & Prm(strjml_hut) & "," & Prm(strmul_krj) & "," & Prm(strpenj_singkat)
                        End If
                        If TabCtrl.Tabs(6).Appearance.ForeColor = Color.Red Then
                            If strsogah <> "3" Then
                                ' The non-contract form of the status values. cd_bagian takes
                                ' strperush and cd_level takes strlingk. JHT and JP are appended
                                ' as bare 0/1 literals rather than parameters.
                                mySQL = mySQL & "," & Prm(CBoxPPH.Text) & "," & Prm(TBoxSnpwp.Text) & "," & Prm(strPelamar) & "," & Prm(CBoxTHR.Text) & "," & Prm(strsogah) & "," & Prm(strDiPeriksa) & "," & Prm(strcd_branch) & "," & Prm(strcd_dep) & "," & Prm(strjbtn) & "," & Prm(strperush) & "," & Prm(strlingk) & "," & Prm(strtgl_mskkrj) & "," & Prm(strintv) & " ," & Prm(strintv_ket) & "," & Prm(strkep_pnrm) & "," & Prm(strpnrm_ket) & "," & JHT & "," & JP
                            Else
                                ' The contract form matches its column list: strtglawl_kontrak and
                                ' strtglahr_kontrak follow strsogah, which is always "3" on this
                                ' path.
                                mySQL = mySQL & "," & Prm(CBoxPPH.Text) & "," & Prm(TBoxSnpwp.Text) & "," & Prm(strPelamar) & "," & Prm(CBoxTHR.Text) & "," & Prm(strsogah) & "," & Prm(strtglawl_kontrak) & "," & Prm(strtglahr_kontrak) & "," & Prm(strDiPeriksa) & "," & Prm(strcd_branch) & "," & Prm(strcd_dep) & "," & Prm(strjbtn) & "," & Prm(strperush) & "," & Prm(strlingk) & "," & Prm(strtgl_mskkrj) & "," & Prm(strintv) & " ," & Prm(strintv_ket) & "," & Prm(strkep_pnrm) & "," & Prm(strpnrm_ket) & "," & JHT & "," & JP
                            End If
                        End If
                        mySQL = mySQL & ")"
                    Else
                        'namek
                        If TBoxNama.Text <> Oldstrnamek Then
                            ' The update branch builds a SET list from changed fields only. Each
                            ' field compares the control's current value with the value kept from
                            ' when the record was loaded. If mySQL is still blank, the assignment
                            ' starts the list; otherwise it is appended after a comma. namek, kaos
                            ' and password_absensi are checked whatever the tab colors.
                            If mySQL.Trim = "" Then
                                mySQL = "`namek`=" & Prm(TBoxNama.Text)
                            Else
                                mySQL = mySQL & ",`namek`=" & Prm(TBoxNama.Text)
                            End If
                        End If
                        'kaos
                        If TboxKaos.Text <> oldskaos Then
                            If mySQL.Trim = "" Then
                                mySQL = "`kaos`=" & Prm(TboxKaos.Text)
                            Else
                                mySQL = mySQL & ",`kaos`=" & Prm(TboxKaos.Text)
                            End If
                        End If
                        'password_absensi
                        If TBoxPass.Text <> OldStrPass Then
                            If mySQL.Trim = "" Then
                                mySQL = "`password_absensi`=" & Prm(TBoxPass.Text)
                            Else
                                mySQL = mySQL & ",`password_absensi`=" & Prm(TBoxPass.Text)
                            End If
                        End If

                        ' From here each group of compared fields is gated by the same tab-color
                        ' tests used for the INSERT. A changed field on a tab that is not red is
                        ' never written.
                        If TabCtrl.Tabs(0).Appearance.ForeColor = Color.Red Then

                            If Tboxtmplhr.Text <> oldstrtmplahir Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmplahir`=" & Prm(Tboxtmplhr.Text)
                                Else
                                    mySQL = mySQL & ",`tmplahir`=" & Prm(Tboxtmplhr.Text)
                                End If
                            End If

                            ' The gender code is compared, not the radio text, so switching from
                            ' "1" to "2" writes jns_kl. Leaving both radios unchecked writes ""
                            ' when the old value was set.
                            If straks <> OldsjnsKel Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jns_kl`=" & Prm(straks)
                                Else
                                    mySQL = mySQL & ",`jns_kl`=" & Prm(straks)
                                End If
                            End If

                            If TboxKeturunan.Text <> oldstrketurunan Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`keturunan`=" & Prm(TboxKeturunan.Text)
                                Else
                                    mySQL = mySQL & ",`keturunan`=" & Prm(TboxKeturunan.Text)
                                End If
                            End If

                            ' Both sides are formatted as yyyyMMdd before comparing, so only a
                            ' change of calendar day counts. The new value comes from strtgl_lhr,
                            ' computed earlier from the same picker.
                            If DTPTgl.Value.ToString("yyyyMMdd") <> OldDTPTgl.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tgl_lhr`=" & Prm(strtgl_lhr)
                                Else
                                    mySQL = mySQL & ",`tgl_lhr`=" & Prm(strtgl_lhr)
                                End If
                            End If

                            'warga_type
                            If strDirekam <> oldwtype Then
                                ' warga_type is compared using strDirekam from the RBtnKw pair.
                                If mySQL.Trim = "" Then
                                    mySQL = "`warga_type`=" & Prm(strDirekam)
                                Else
                                    mySQL = mySQL & ",`warga_type`=" & Prm(strDirekam)
                                End If
                            End If
                            'agama
                            If CBoxAgama.Text <> OldstrAgama Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`agama`=" & Prm(CBoxAgama.Text)
                                Else
                                    mySQL = mySQL & ",`agama`=" & Prm(CBoxAgama.Text)
                                End If
                            End If
                            'no_ktp
                            If TboxKTP.Text <> oldsno_ktp Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`no_ktp`=" & Prm(TboxKTP.Text)
                                Else
                                    mySQL = mySQL & ",`no_ktp`=" & Prm(TboxKTP.Text)
                                End If
                            End If
                            'no_SIM
                            If tboxsim.Text <> oldsno_SIM Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`no_SIM`=" & Prm(tboxsim.Text)
                                Else
                                    mySQL = mySQL & ",`no_SIM`=" & Prm(tboxsim.Text)
                                End If
                            End If
                            'sts_kawin
                            If CBoKawin.Text <> oldssts_kawin Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`sts_kawin`=" & Prm(CBoKawin.Text)
                                Else
                                    mySQL = mySQL & ",`sts_kawin`=" & Prm(CBoKawin.Text)
                                End If
                            End If

                            'Alamat
                            If TBoxAlmt.Text <> oldsalamat Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`alamat`=" & Prm(TBoxAlmt.Text)
                                Else
                                    mySQL = mySQL & ",`alamat`=" & Prm(TBoxAlmt.Text)
                                End If
                            End If

                            'telepon
                            If TBoxTelp.Text <> oldstlp_hp Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tlp_hp`=" & Prm(TBoxTelp.Text)
                                Else
                                    mySQL = mySQL & ",`tlp_hp`=" & Prm(TBoxTelp.Text)
                                End If
                            End If
                            'sts_rmh
                            If cborumah.Text <> oldssts_rmh Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`sts_rmh`=" & Prm(cborumah.Text)
                                Else
                                    mySQL = mySQL & ",`sts_rmh`=" & Prm(cborumah.Text)
                                End If
                            End If
                            'hby
                            If TboxHobby.Text <> oldshby Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`hby`=" & Prm(TboxHobby.Text)
                                Else
                                    mySQL = mySQL & ",`hby`=" & Prm(TboxHobby.Text)
                                End If
                            End If
                            'pend_thr
                            If strpdd_a <> oldspend_thr Then
                                ' pend_thr is compared by the looked-up education code, not the
                                ' combo text. Choosing text that matches no row turns the code
                                ' into "" and writes that.
                                If mySQL.Trim = "" Then
                                    mySQL = "`pend_thr`=" & Prm(strpdd_a)
                                Else
                                    mySQL = mySQL & ",`pend_thr`=" & Prm(strpdd_a)
                                End If
                            End If

                            'gelar
                            If TboxGelar.Text <> oldsgelar Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`gelar`=" & Prm(TboxGelar.Text)
                                Else
                                    mySQL = mySQL & ",`gelar`=" & Prm(TboxGelar.Text)
                                End If
                            End If
                            'refensi
                            If TboxSaran.Text <> oldsrefensi Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`refensi`=" & Prm(TboxSaran.Text)
                                Else
                                    mySQL = mySQL & ",`refensi`=" & Prm(TboxSaran.Text)
                                End If
                            End If
                            'nm_hub
                            If TBoxNama1.Text <> oldsnm_hub Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_hub`=" & Prm(TBoxNama1.Text)
                                Else
                                    mySQL = mySQL & ",`nm_hub`=" & Prm(TBoxNama1.Text)
                                End If
                            End If
                            'hub_hub
                            If TBoxHubungan1.Text <> oldshub_hub Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`hub_hub`=" & Prm(TBoxHubungan1.Text)
                                Else
                                    mySQL = mySQL & ",`hub_hub`=" & Prm(TBoxHubungan1.Text)
                                End If
                            End If
                            'almt_hub
                            If TBoxAlamat1.Text <> oldsalmt_hub Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_hub`=" & Prm(TBoxAlamat1.Text)
                                Else
                                    mySQL = mySQL & ",`almt_hub`=" & Prm(TBoxAlamat1.Text)
                                End If
                            End If
                            'nm_hub2
                            If TboxNama2.Text <> oldsnm_hub2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_hub2`=" & Prm(TboxNama2.Text)
                                Else
                                    mySQL = mySQL & ",`nm_hub2`=" & Prm(TboxNama2.Text)
                                End If
                            End If
                            'hub_hub2
                            If TBoxHubungan2.Text <> oldshub_hub2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`hub_hub2`=" & Prm(TBoxHubungan2.Text)
                                Else
                                    mySQL = mySQL & ",`hub_hub2`=" & Prm(TBoxHubungan2.Text)
                                End If
                            End If
                            'almt_hub2
                            If TBoxAlamat2.Text <> oldsalmt_hub2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_hub2`=" & Prm(TBoxAlamat2.Text)
                                Else
                                    mySQL = mySQL & ",`almt_hub2`=" & Prm(TBoxAlamat2.Text)
                                End If
                            End If
                        End If


                        ' The work-condition group needs the same double red test as in the
                        ' INSERT. The radio answers are compared by their "1"/"2" codes, and the
                        ' reason boxes by their text.
                        If TabCtrl.Tabs(2).Appearance.ForeColor = Color.Red And TabCtr4.Tabs(2).Appearance.ForeColor = Color.Red Then
                            'lingk_pekerjaan
                            If Cmblps.Text <> oldslingk_pekerjaan Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`lingk_pekerjaan`=" & Prm(Cmblps.Text)
                                Else
                                    mySQL = mySQL & ",`lingk_pekerjaan`=" & Prm(Cmblps.Text)
                                End If
                            End If

                            'jns_pek
                            If Cmbjpk.Text <> oldsjns_pek Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jns_pek`=" & Prm(Cmbjpk.Text)
                                Else
                                    mySQL = mySQL & ",`jns_pek`=" & Prm(Cmbjpk.Text)
                                End If
                            End If

                            'ket_kondisi
                            If tboxket.Text <> oldsket_kondisi Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`ket_kondisi`=" & Prm(tboxket.Text)
                                Else
                                    mySQL = mySQL & ",`ket_kondisi`=" & Prm(tboxket.Text)
                                End If
                            End If
                            'kerja_shift
                            If strshift <> oldskerja_shift Then
                                ' kerja_shift is compared by the strshift code against
                                ' oldskerja_shift.
                                If mySQL.Trim = "" Then
                                    mySQL = "`kerja_shift`=" & Prm(strshift)
                                Else
                                    mySQL = mySQL & ",`kerja_shift`=" & Prm(strshift)
                                End If
                            End If
                            'alasan_shift
                            If txtboxshift1.Text <> oldsalasan_shift Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`alasan_shift`=" & Prm(txtboxshift1.Text)
                                Else
                                    mySQL = mySQL & ",`alasan_shift`=" & Prm(txtboxshift1.Text)
                                End If
                            End If
                            'ganti_rotasi
                            If strluar_p <> oldsganti_rotasi Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`ganti_rotasi`=" & Prm(strluar_p)
                                Else
                                    mySQL = mySQL & ",`ganti_rotasi`=" & Prm(strluar_p)
                                End If
                            End If
                            'alasan_ganti
                            If txtboxrotasi.Text <> oldsalasan_ganti Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`alasan_ganti`=" & Prm(txtboxrotasi.Text)
                                Else
                                    mySQL = mySQL & ",`alasan_ganti`=" & Prm(txtboxrotasi.Text)
                                End If
                            End If
                            'lembur
                            If strlembur_s <> oldslembur Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`lembur`=" & Prm(strlembur_s)
                                Else
                                    mySQL = mySQL & ",`lembur`=" & Prm(strlembur_s)
                                End If
                            End If
                            'alasan_lembur
                            If txtboxlembur.Text <> oldsalasan_lembur Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`alasan_lembur`=" & Prm(txtboxlembur.Text)
                                Else
                                    mySQL = mySQL & ",`alasan_lembur`=" & Prm(txtboxlembur.Text)
                                End If
                            End If
                            'kerja_malam
                            If strkerja <> oldskerja_malam Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`kerja_malam`=" & Prm(strkerja)
                                Else
                                    mySQL = mySQL & ",`kerja_malam`=" & Prm(strkerja)
                                End If
                            End If
                            'alasan_kerjamlm
                            If txtboxkerjamlm.Text <> oldsalasan_kerjamlm Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`alasan_kerjamlm`=" & Prm(txtboxkerjamlm.Text)
                                Else
                                    mySQL = mySQL & ",`alasan_kerjamlm`=" & Prm(txtboxkerjamlm.Text)
                                End If
                            End If
                            'jln_daerah
                            If strlembur <> oldsjln_daerah Then
                                ' jln_daerah takes strlembur, the travel answer, while the lembur
                                ' column above takes strlembur_s.
                                If mySQL.Trim = "" Then
                                    mySQL = "`jln_daerah`=" & Prm(strlembur)
                                Else
                                    mySQL = mySQL & ",`jln_daerah`=" & Prm(strlembur)
                                End If
                            End If
                            'alasan_jln
                            If txtboxperjalanan.Text <> oldsalasan_jln Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`alasan_jln`=" & Prm(txtboxperjalanan.Text)
                                Else
                                    mySQL = mySQL & ",`alasan_jln`=" & Prm(txtboxperjalanan.Text)
                                End If
                            End If

                            'tmp_daerah
                            If stralasn_p <> oldstmp_daerah Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmp_daerah`=" & Prm(stralasn_p)
                                Else
                                    mySQL = mySQL & ",`tmp_daerah`=" & Prm(stralasn_p)
                                End If
                            End If
                            'alasan_daerah
                            If txtboxtempat.Text <> oldsalasan_daerah Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`alasan_daerah`=" & Prm(txtboxtempat.Text)
                                Else
                                    mySQL = mySQL & ",`alasan_daerah`=" & Prm(txtboxtempat.Text)
                                End If
                            End If
                        End If

                        ' The family group needs the same double red test as in the INSERT. Names,
                        ' places, birth dates, suku, education, addresses, phones and the four
                        ' counts are each compared on their own.
                        If TabCtrl.Tabs(3).Appearance.ForeColor = Color.Red And TabCtr3.Tabs(0).Appearance.ForeColor = Color.Red Then

                            'nm_ayah
                            If tboxayah.Text <> oldsnm_ayah Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_ayah`=" & Prm(tboxayah.Text)
                                Else
                                    mySQL = mySQL & ",`nm_ayah`=" & Prm(tboxayah.Text)
                                End If
                            End If
                            'nm_ibu
                            If tboxibu.Text <> oldsnm_ibu Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_ibu`=" & Prm(tboxibu.Text)
                                Else
                                    mySQL = mySQL & ",`nm_ibu`=" & Prm(tboxibu.Text)
                                End If
                            End If
                            'nm_suami
                            If Tboxsuami.Text <> oldsnm_suami Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_suami`=" & Prm(Tboxsuami.Text)
                                Else
                                    mySQL = mySQL & ",`nm_suami`=" & Prm(Tboxsuami.Text)
                                End If
                            End If
                            'nm_istri
                            If tboxistri.Text <> oldsnm_istri Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_istri`=" & Prm(tboxistri.Text)
                                Else
                                    mySQL = mySQL & ",`nm_istri`=" & Prm(tboxistri.Text)
                                End If
                            End If
                            'nm_anak1
                            If tboxanak1.Text <> oldsnm_anak1 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_anak1`=" & Prm(tboxanak1.Text)
                                Else
                                    mySQL = mySQL & ",`nm_anak1`=" & Prm(tboxanak1.Text)
                                End If
                            End If
                            'nm_anak2
                            If tboxanak2.Text <> oldsnm_anak2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_anak2`=" & Prm(tboxanak2.Text)
                                Else
                                    mySQL = mySQL & ",`nm_anak2`=" & Prm(tboxanak2.Text)
                                End If
                            End If
                            'nm_anak3
                            If tboxanak3.Text <> oldsnm_anak3 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`nm_anak3`=" & Prm(tboxanak3.Text)
                                Else
                                    mySQL = mySQL & ",`nm_anak3`=" & Prm(tboxanak3.Text)
                                End If
                            End If
                            'tmplhr_ayah
                            If tboxtlhrayah.Text <> oldstmplhr_ayah Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmplhr_ayah`=" & Prm(tboxtlhrayah.Text)
                                Else
                                    mySQL = mySQL & ",`tmplhr_ayah`=" & Prm(tboxtlhrayah.Text)
                                End If
                            End If
                            'tmplhr_ibu
                            If tboxtlhribu.Text <> oldstmplhr_ibu Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmplhr_ibu`=" & Prm(tboxtlhribu.Text)
                                Else
                                    mySQL = mySQL & ",`tmplhr_ibu`=" & Prm(tboxtlhribu.Text)
                                End If
                            End If
                            'tmplhr_suami
                            If tboxtlhsuami.Text <> oldstmplhr_suami Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmplhr_suami`=" & Prm(tboxtlhsuami.Text)
                                Else
                                    mySQL = mySQL & ",`tmplhr_suami`=" & Prm(tboxtlhsuami.Text)
                                End If
                            End If
                            'tmplhr_istri
                            If tboxtlhristri.Text <> oldstmplhr_istri Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmplhr_istri`=" & Prm(tboxtlhristri.Text)
                                Else
                                    mySQL = mySQL & ",`tmplhr_istri`=" & Prm(tboxtlhristri.Text)
                                End If
                            End If
                            'tmplhr_anak1
                            If tboxtlhranak1.Text <> oldstmplhr_anak1 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmplhr_anak1`=" & Prm(tboxtlhranak1.Text)
                                Else
                                    mySQL = mySQL & ",`tmplhr_anak1`=" & Prm(tboxtlhranak1.Text)
                                End If
                            End If
                            'tmplhr_anak2
                            If tboxtlhranak2.Text <> oldstmplhr_anak2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmplhr_anak2`=" & Prm(tboxtlhranak2.Text)
                                Else
                                    mySQL = mySQL & ",`tmplhr_anak2`=" & Prm(tboxtlhranak2.Text)
                                End If
                            End If
                            'tmplhr_anak3
                            If tboxtlhranak3.Text <> oldstmplhr_anak3 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tmplhr_anak3`=" & Prm(tboxtlhranak3.Text)
                                Else
                                    mySQL = mySQL & ",`tmplhr_anak3`=" & Prm(tboxtlhranak3.Text)
                                End If
                            End If
                            'tglhr_ayah
                            If dtglayah.Value.ToString("yyyyMMdd") <> oldstglhr_ayah.ToString("yyyyMMdd") Then
                                ' Family birth dates are compared as yyyyMMdd strings, and the
                                ' stored value is the string formatted earlier from the same
                                ' picker.
                                If mySQL.Trim = "" Then
                                    mySQL = "`tglhr_ayah`=" & Prm(strtglhr_ayah)
                                Else
                                    mySQL = mySQL & ",`tglhr_ayah`=" & Prm(strtglhr_ayah)
                                End If
                            End If
                            'tglhr_ibu
                            If dtglibu.Value.ToString("yyyyMMdd") <> oldstglhr_ibu.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tglhr_ibu`=" & Prm(strtglhr_ibu)
                                Else
                                    mySQL = mySQL & ",`tglhr_ibu`=" & Prm(strtglhr_ibu)
                                End If
                            End If
                            'tglhr_suami
                            If dtglsuami.Value.ToString("yyyyMMdd") <> oldstglhr_suami.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tglhr_suami`=" & Prm(strtglhr_suami)
                                Else
                                    mySQL = mySQL & ",`tglhr_suami`=" & Prm(strtglhr_suami)
                                End If
                            End If
                            'tglhr_istri
                            If dtglistri.Value.ToString("yyyyMMdd") <> oldstglhr_istri.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tglhr_istri`=" & Prm(strtglhr_istri)
                                Else
                                    mySQL = mySQL & ",`tglhr_istri`=" & Prm(strtglhr_istri)
                                End If
                            End If
                            'tglhr_anak1
                            If dtglanak1.Value.ToString("yyyyMMdd") <> oldstglhr_anak1.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tglhr_anak1`=" & Prm(strtglhr_anak1)
                                Else
                                    mySQL = mySQL & ",`tglhr_anak1`=" & Prm(strtglhr_anak1)
                                End If
                            End If
                            'tglhr_anak2
                            If dtglanak2.Value.ToString("yyyyMMdd") <> oldstglhr_anak2.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tglhr_anak2`=" & Prm(strtglhr_anak2)
                                Else
                                    mySQL = mySQL & ",`tglhr_anak2`=" & Prm(strtglhr_anak2)
                                End If
                            End If
                            'tglhr_anak3
                            If dtglanak3.Value.ToString("yyyyMMdd") <> oldstglhr_anak3.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tglhr_anak3`=" & Prm(strtglhr_anak3)
                                Else
                                    mySQL = mySQL & ",`tglhr_anak3`=" & Prm(strtglhr_anak3)
                                End If
                            End If
                            'suku_ayah
                            If tboxsukuayah.Text <> oldsuku_ayah Then
                                If mySQL.Trim = "" Then
                                    ' The suku boxes are stored in the keturunan_* columns,
                                    ' matching the INSERT mapping.
                                    mySQL = "`keturunan_ayah`=" & Prm(tboxsukuayah.Text)
                                Else
                                    mySQL = mySQL & ",`keturunan_ayah`=" & Prm(tboxsukuayah.Text)
                                End If
                            End If
                            'suku_ibu
                            If tboxsukuibu.Text <> oldsuku_ibu Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`keturunan_ibu`=" & Prm(tboxsukuibu.Text)
                                Else
                                    mySQL = mySQL & ",`keturunan_ibu`=" & Prm(tboxsukuibu.Text)
                                End If
                            End If
                            'suku_suami
                            If tboxsukusuami.Text <> oldsuku_suami Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`keturunan_suami`=" & Prm(tboxsukusuami.Text)
                                Else
                                    mySQL = mySQL & ",`keturunan_suami`=" & Prm(tboxsukusuami.Text)
                                End If
                            End If
                            'suku_istri
                            If tboxsukuistri.Text <> oldsuku_istri Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`keturunan_istri`=" & Prm(tboxsukuistri.Text)
                                Else
                                    mySQL = mySQL & ",`keturunan_istri`=" & Prm(tboxsukuistri.Text)
                                End If
                            End If
                            'suku_anak1
                            If tboxsukuanak1.Text <> oldsuku_anak1 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`keturunan_anak1`=" & Prm(tboxsukuanak1.Text)
                                Else
                                    mySQL = mySQL & ",`keturunan_anak1`=" & Prm(tboxsukuanak1.Text)
                                End If
                            End If
                            'suku_anak2
                            If tboxsukuanak2.Text <> oldsuku_anak2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`keturunan_anak2`=" & Prm(tboxsukuanak2.Text)
                                Else
                                    mySQL = mySQL & ",`keturunan_anak2`=" & Prm(tboxsukuanak2.Text)
                                End If
                            End If
                            'suku_anak3
                            If tboxsukuanak3.Text <> oldsuku_anak3 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`keturunan_anak3`=" & Prm(tboxsukuanak3.Text)
                                Else
                                    mySQL = mySQL & ",`keturunan_anak3`=" & Prm(tboxsukuanak3.Text)
                                End If
                            End If
                            'pdd_ayah
                            If tboxpddayah.Text <> oldpdd_ayah Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pendidikan_ayah`=" & Prm(tboxpddayah.Text)
                                Else
                                    mySQL = mySQL & ",`pendidikan_ayah`=" & Prm(tboxpddayah.Text)
                                End If
                            End If
                            'pdd_ibu
                            If tboxpddibu.Text <> oldpdd_ibu Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pendidikan_ibu`=" & Prm(tboxpddibu.Text)
                                Else
                                    mySQL = mySQL & ",`pendidikan_ibu`=" & Prm(tboxpddibu.Text)
                                End If
                            End If
                            'pdd_suami
                            If tboxpddsuami.Text <> oldpdd_suami Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pendidikan_suami`=" & Prm(tboxpddsuami.Text)
                                Else
                                    mySQL = mySQL & ",`pendidikan_suami`=" & Prm(tboxpddsuami.Text)
                                End If
                            End If
                            'pdd_istri
                            If tboxpddistri.Text <> oldpdd_istri Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pendidikan_istri`=" & Prm(tboxpddistri.Text)
                                Else
                                    mySQL = mySQL & ",`pendidikan_istri`=" & Prm(tboxpddistri.Text)
                                End If
                            End If
                            'pdd_anak1
                            If tboxpddanak1.Text <> oldpdd_anak1 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pendidikan_anak1`=" & Prm(tboxpddanak1.Text)
                                Else
                                    mySQL = mySQL & ",`pendidikan_anak1`=" & Prm(tboxpddanak1.Text)
                                End If
                            End If
                            'pdd_anak2
                            If tboxpddanak2.Text <> oldpdd_anak2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pendidikan_anak2`=" & Prm(tboxpddanak2.Text)
                                Else
                                    mySQL = mySQL & ",`pendidikan_anak2`=" & Prm(tboxpddanak2.Text)
                                End If
                            End If
                            'pdd_anak3
                            If tboxpddanak3.Text <> oldpdd_anak3 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pendidikan_anak3`=" & Prm(tboxpddanak3.Text)
                                Else
                                    mySQL = mySQL & ",`pendidikan_anak3`=" & Prm(tboxpddanak3.Text)
                                End If
                            End If
                            'almt_ayah
                            If tboxalmayah.Text <> oldsalmt_ayah Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_ayah`=" & Prm(tboxalmayah.Text)
                                Else
                                    mySQL = mySQL & ",`almt_ayah`=" & Prm(tboxalmayah.Text)
                                End If
                            End If
                            'almt_ibu
                            If tboxalmibu.Text <> oldsalmt_ibu Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_ibu`=" & Prm(tboxalmibu.Text)
                                Else
                                    mySQL = mySQL & ",`almt_ibu`=" & Prm(tboxalmibu.Text)
                                End If
                            End If
                            'almt_suami
                            If tboxalmsuami.Text <> oldsalmt_suami Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_suami`=" & Prm(tboxalmsuami.Text)
                                Else
                                    mySQL = mySQL & ",`almt_suami`=" & Prm(tboxalmsuami.Text)
                                End If
                            End If
                            'almt_istri
                            If tboxalmistri.Text <> oldsalmt_istri Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_istri`=" & Prm(tboxalmistri.Text)
                                Else
                                    mySQL = mySQL & ",`almt_istri`=" & Prm(tboxalmistri.Text)
                                End If
                            End If
                            'almt_anak1
                            If tboxalmanak1.Text <> oldsalmt_anak1 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_anak1`=" & Prm(tboxalmanak1.Text)
                                Else
                                    mySQL = mySQL & ",`almt_anak1`=" & Prm(tboxalmanak1.Text)
                                End If
                            End If
                            'almt_anak2
                            If tboxalmanak2.Text <> oldsalmt_anak2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_anak2`=" & Prm(tboxalmanak2.Text)
                                Else
                                    mySQL = mySQL & ",`almt_anak2`=" & Prm(tboxalmanak2.Text)
                                End If
                            End If
                            'almt_anak3
                            If tboxalmanak3.Text <> oldsalmt_anak3 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`almt_anak3`=" & Prm(tboxalmanak3.Text)
                                Else
                                    mySQL = mySQL & ",`almt_anak3`=" & Prm(tboxalmanak3.Text)
                                End If
                            End If
                            'tlp_ayah
                            If tboxtelpayah.Text <> oldstlp_ayah Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tlp_ayah`=" & Prm(tboxtelpayah.Text)
                                Else
                                    mySQL = mySQL & ",`tlp_ayah`=" & Prm(tboxtelpayah.Text)
                                End If
                            End If
                            'tlp_ibu
                            If tboxtelpibu.Text <> oldstlp_ibu Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tlp_ibu`=" & Prm(tboxtelpibu.Text)
                                Else
                                    mySQL = mySQL & ",`tlp_ibu`=" & Prm(tboxtelpibu.Text)
                                End If
                            End If
                            'tlp_suami
                            If tboxtelpsuami.Text <> oldstlp_suami Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tlp_suami`=" & Prm(tboxtelpsuami.Text)
                                Else
                                    mySQL = mySQL & ",`tlp_suami`=" & Prm(tboxtelpsuami.Text)
                                End If
                            End If
                            'telp_istri
                            If tboxtelpistri.Text <> oldstelp_istri Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`telp_istri`=" & Prm(tboxtelpistri.Text)
                                Else
                                    mySQL = mySQL & ",`telp_istri`=" & Prm(tboxtelpistri.Text)
                                End If
                            End If
                            'tlp_anak1
                            If tboxtelpanak1.Text <> oldstlp_anak1 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tlp_anak1`=" & Prm(tboxtelpanak1.Text)
                                Else
                                    mySQL = mySQL & ",`tlp_anak1`=" & Prm(tboxtelpanak1.Text)
                                End If
                            End If
                            'tlp_anak2
                            If tboxtelpanak2.Text <> oldstlp_anak2 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tlp_anak2`=" & Prm(tboxtelpanak2.Text)
                                Else
                                    mySQL = mySQL & ",`tlp_anak2`=" & Prm(tboxtelpanak2.Text)
                                End If
                            End If
                            'tlp_anak3
                            If tboxtelpanak3.Text <> oldstlp_anak3 Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tlp_anak3`=" & Prm(tboxtelpanak3.Text)
                                Else
                                    mySQL = mySQL & ",`tlp_anak3`=" & Prm(tboxtelpanak3.Text)
                                End If
                            End If

                            ' The counts are compared and stored as raw text, so "2" and "02"
                            ' count as different values.
                            If tboxjlhklk.Text <> oldstrjlhklk Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jlh_k_lk`=" & Prm(tboxjlhklk.Text)
                                Else
                                    mySQL = mySQL & ",`jlh_k_lk`=" & Prm(tboxjlhklk.Text)
                                End If
                            End If

                            If tboxjlhalk.Text <> oldstrjlhalk Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jlh_a_lk`=" & Prm(tboxjlhalk.Text)
                                Else
                                    mySQL = mySQL & ",`jlh_a_lk`=" & Prm(tboxjlhalk.Text)
                                End If
                            End If

                            If tboxjlhkpr.Text <> oldstrjlhkpr Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jlh_k_pr`=" & Prm(tboxjlhkpr.Text)
                                Else
                                    mySQL = mySQL & ",`jlh_k_pr`=" & Prm(tboxjlhkpr.Text)
                                End If
                            End If


                            If tboxjlhapr.Text <> oldstrjlhapr Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jlh_a_pr`=" & Prm(tboxjlhapr.Text)
                                Else
                                    mySQL = mySQL & ",`jlh_a_pr`=" & Prm(tboxjlhapr.Text)
                                End If
                            End If

                        End If
                        ' The tab-5 fields are compared only when that tab's header is red.
                        If TabCtrl.Tabs(5).Appearance.ForeColor = Color.Red Then
                            'peng_samp
                            If tboxpengsamp.Text <> oldspeng_samp Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`peng_samp`=" & Prm(tboxpengsamp.Text)
                                Else
                                    mySQL = mySQL & ",`peng_samp`=" & Prm(tboxpengsamp.Text)
                                End If
                            End If
                            'jml_hut
                            If tboxjml_hut.Text <> oldsjml_hut Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jml_hut`=" & Prm(tboxjml_hut.Text)
                                Else
                                    mySQL = mySQL & ",`jml_hut`=" & Prm(tboxjml_hut.Text)
                                End If
                            End If
                            'mul_krj
                            If tboxmulkrj.Text <> oldsmul_krj Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`mul_krj`=" & Prm(tboxmulkrj.Text)
                                Else
                                    mySQL = mySQL & ",`mul_krj`=" & Prm(tboxmulkrj.Text)
                                End If
                            End If
                            'penj_singkat
                            If tboxpenjsingkat.Text <> oldspenj_singkat Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`penj_singkat`=" & Prm(tboxpenjsingkat.Text)
                                Else
                                    mySQL = mySQL & ",`penj_singkat`=" & Prm(tboxpenjsingkat.Text)
                                End If
                            End If
                        End If

                        ' The status-tab group. The combo-derived codes (cd_branch, cd_dep,
                        ' cd_jab, cd_bagian, cd_level) are compared against the values kept at
                        ' load time, so picking a different description changes the stored code.
                        If TabCtrl.Tabs(6).Appearance.ForeColor = Color.Red Then
                            'thr
                            If CBoxTHR.Text <> oldscd_thr Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`thr`=" & Prm(CBoxTHR.Text)
                                Else
                                    mySQL = mySQL & ",`thr`=" & Prm(CBoxTHR.Text)
                                End If
                            End If
                            'pph
                            If CBoxPPH.Text <> Oldspph Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pph`=" & Prm(CBoxPPH.Text)
                                Else
                                    mySQL = mySQL & ",`pph`=" & Prm(CBoxPPH.Text)
                                End If
                            End If

                            If TBoxSnpwp.Text <> Oldsnpwp Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`npwp`=" & Prm(TBoxSnpwp.Text)
                                Else
                                    mySQL = mySQL & ",`npwp`=" & Prm(TBoxSnpwp.Text)
                                End If
                            End If
                            'pelamar
                            If strPelamar <> oldspelamar Then
                                ' pelamar, sts_kywn and ms_percb compare the radio codes. A status
                                ' change is written even when the contract dates stay the same.
                                If mySQL.Trim = "" Then
                                    mySQL = "`pelamar`=" & Prm(strPelamar)
                                Else
                                    mySQL = mySQL & ",`pelamar`=" & Prm(strPelamar)
                                End If
                            End If

                            'sts_kywn
                            If strsogah <> oldssts_kywn Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`sts_kywn`=" & Prm(strsogah)
                                Else
                                    mySQL = mySQL & ",`sts_kywn`=" & Prm(strsogah)
                                End If
                            End If
                            'ms_percb
                            If strDiPeriksa <> oldsms_percb Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`ms_percb`=" & Prm(strDiPeriksa)
                                Else
                                    mySQL = mySQL & ",`ms_percb`=" & Prm(strDiPeriksa)
                                End If
                            End If

                            ' In VB, And binds tighter than Or, so this reads: the date changed,
                            ' or the status left "3". For example, with the old status "3" and the
                            ' new status "1", strtglawl_kontrak is "" and the column is set to SQL
                            ' null even though the picker did not move. With the status still "3"
                            ' and a new date, the formatted date is sent as a parameter.
                            If dtglawalstskaryawan.Value.ToString("yyyyMMdd") <> oldstglawl_kontrak.ToString("yyyyMMdd") Or strsogah <> "3" And oldssts_kywn = "3" Then
                                If mySQL.Trim = "" Then
                                    If strtglawl_kontrak = "" Then
                                        ' An empty contract date is written as the literal null,
                                        ' since strtglawl_kontrak is empty exactly when the status
                                        ' is not "3".
                                        mySQL = "`tglawl_kontrak`=null"
                                    Else
                                        mySQL = "`tglawl_kontrak`=" & Prm(strtglawl_kontrak)
                                    End If
                                Else
                                    If strtglawl_kontrak = "" Then
                                        mySQL = mySQL & ",`tglawl_kontrak`=null"
                                    Else
                                        mySQL = mySQL & ",`tglawl_kontrak`=" & Prm(strtglawl_kontrak)
                                    End If
                                End If
                            End If
                            'tglahr_kontrak
                            If dtglakhirstskaryawan.Value.ToString("yyyyMMdd") <> oldstglahr_kontrak.ToString("yyyyMMdd") Or strsogah <> "3" And oldssts_kywn = "3" Then

                                ' The end date of the contract follows the same null-or-parameter
                                ' rule as the start date above.
                                If mySQL.Trim = "" Then
                                    If strtglahr_kontrak = "" Then
                                        mySQL = "`tglahr_kontrak`=null"
                                    Else
                                        mySQL = "`tglahr_kontrak`=" & Prm(strtglahr_kontrak)
                                    End If
                                Else
                                    If strtglahr_kontrak = "" Then
                                        mySQL = mySQL & ",`tglahr_kontrak`=null"
                                    Else
                                        mySQL = mySQL & ",`tglahr_kontrak`=" & Prm(strtglahr_kontrak)
                                    End If
                                End If

                            End If
                            'cd_branch
                            If strcd_branch <> oldscd_branch Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`cd_branch`=" & Prm(strcd_branch)
                                Else
                                    mySQL = mySQL & ",`cd_branch`=" & Prm(strcd_branch)
                                End If
                            End If
                            'cd_dep
                            If strcd_dep <> oldscd_dep Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`cd_dep`=" & Prm(strcd_dep)
                                Else
                                    mySQL = mySQL & ",`cd_dep`=" & Prm(strcd_dep)
                                End If
                            End If
                            'cd_jab
                            If strjbtn <> oldscd_jab Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`cd_jab`=" & Prm(strjbtn)
                                Else
                                    mySQL = mySQL & ",`cd_jab`=" & Prm(strjbtn)
                                End If
                            End If
                            'cd_bagian
                            If strperush <> oldscd_bag Then
                                ' cd_bagian is compared using strperush, the code looked up from
                                ' CBoBag.
                                If mySQL.Trim = "" Then
                                    mySQL = "`cd_bagian`=" & Prm(strperush)
                                Else
                                    mySQL = mySQL & ",`cd_bagian`=" & Prm(strperush)
                                End If
                            End If
                            'cd_level
                            If strlingk <> oldscd_level Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`cd_level`=" & Prm(strlingk)
                                Else
                                    mySQL = mySQL & ",`cd_level`=" & Prm(strlingk)
                                End If
                            End If
                            'tgl_mskkrj
                            If dtglmskkerja.Value.ToString("yyyyMMdd") <> oldstgl_mskkrj.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tgl_mskkrj`=" & Prm(strtgl_mskkrj)
                                Else
                                    mySQL = mySQL & ",`tgl_mskkrj`=" & Prm(strtgl_mskkrj)
                                End If
                            End If

                            If dtglmskkerja.Value.ToString("yyyyMMdd") <> oldstgl_mskkrj.ToString("yyyyMMdd") Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`tgl_mskkrj`=" & Prm(strtgl_mskkrj)
                                Else
                                    mySQL = mySQL & ",`tgl_mskkrj`=" & Prm(strtgl_mskkrj)
                                End If
                            End If

                            'intv
                            If tboxwawancara.Text <> oldsintv Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`intv`=" & Prm(tboxwawancara.Text)
                                Else
                                    mySQL = mySQL & ",`intv`=" & Prm(tboxwawancara.Text)
                                End If
                            End If
                            'intv_ket
                            If tboxketerangan.Text <> oldsintv_ket Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`intv_ket`=" & Prm(tboxketerangan.Text)
                                Else
                                    mySQL = mySQL & ",`intv_ket`=" & Prm(tboxketerangan.Text)
                                End If
                            End If
                            'kep_pnrm
                            If tboxkeputusan.Text <> oldskep_pnrm Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`kep_pnrm`=" & Prm(tboxkeputusan.Text)
                                Else
                                    mySQL = mySQL & ",`kep_pnrm`=" & Prm(tboxkeputusan.Text)
                                End If
                            End If
                            'pnrm_ket
                            If tboxketkeputusan.Text <> oldskep_pnrm_ket Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`pnrm_ket`=" & Prm(tboxketkeputusan.Text)
                                Else
                                    mySQL = mySQL & ",`pnrm_ket`=" & Prm(tboxketkeputusan.Text)
                                End If
                            End If
                            ' strjht holds the stored JHT flag. A difference writes the bare 0/1
                            ' literal, which is possible only because JHT can be nothing else.
                            If strjht <> JHT Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jht`=" & JHT
                                Else
                                    mySQL = mySQL & ",`jht`=" & JHT
                                End If
                            End If
                            If strjp <> JP Then
                                If mySQL.Trim = "" Then
                                    mySQL = "`jp`=" & JP
                                Else
                                    mySQL = mySQL & ",`jp`=" & JP
                                End If
                            End If
                        End If
                        ' If any field changed, the audit columns are added in front and the
                        ' statement is wrapped as an UPDATE keyed on branch and nik. For example,
                        ' with only the name changed: namek becomes @p0, user_update @p1, grpu
                        ' @p2, branch @p3 and nik @p4.
                        If mySQL.Trim <> "" Then
                            ' These Prm calls run after the field calls, so the audit values get
                            ' the higher placeholder numbers. Named placeholders make their
                            ' position in the text irrelevant.
                            mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & "," & mySQL
                            mySQL = "UPDATE `apk_pribadi` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek)
                        End If
                    End If
                    ' An INSERT always produces text. An UPDATE with no changed field leaves mySQL
                    ' empty, so no statement runs, but the grid rows are still processed and the
                    ' save message is still shown.
                    If mySQL <> "" Then
                        myCommand = New MySqlCommand(mySQL, Conn)
                        myCommand.Parameters.AddRange(sqlParams.ToArray())
                        myCommand.ExecuteNonQuery()
                    End If
                Catch myerror As Exception
                    ' A failure of the apk_pribadi statement is reported, the connection is closed
                    ' and the method returns. In that case no grid row is written and PClear is
                    ' not called.
                    MessageBox.Show("Error code: " & myerror.Message)
                    Conn.Close()
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End Try

                ' The formal-education rows are written only when both TabCtrl tab 1 and TabCtr1
                ' tab 0 are red. Each grid row becomes its own INSERT or UPDATE, run one at a time
                ' on the same open connection.
                If TabCtrl.Tabs(1).Appearance.ForeColor = Color.Red And TabCtr1.Tabs(0).Appearance.ForeColor = Color.Red Then ' tabctrl ke 2 ->> start
                    'GrdFormal
                    For Each rowhk As UltraGridRow In GrdFormal.Rows
                        ' Columns 1 to 7 hold the data: level, from, until, school name, lt, major
                        ' and GPA. The three cells after them hold the row state, the edit flag
                        ' and the stored line number.
                        strPend = rowhk.Cells(1).Text
                        strDrPen = rowhk.Cells(2).Text
                        strSampPen = rowhk.Cells(3).Text
                        strNmPend = rowhk.Cells(4).Text
                        strLt = rowhk.Cells(5).Text
                        strJurusan = rowhk.Cells(6).Text
                        strIpk = rowhk.Cells(7).Text
                        ' A state of 1 marks a row not yet in the database. Otherwise an edit flag
                        ' of 1 marks a stored row that was changed, and the line cell identifies
                        ' it.
                        iRowState = rowhk.Cells(8).Value
                        iRowEdit = rowhk.Cells(9).Value
                        iRowLine = rowhk.Cells(10).Value
                        ' The level, from and until fields are trimmed before the blank test, but
                        ' the school name is not, so a name of spaces passes. Rows failing the
                        ' test are skipped without any message.
                        If strPend.Trim <> "" And strDrPen.Trim <> "" And strSampPen.Trim <> "" And strNmPend <> "" Then
                            ' mySQL and the parameter list are reset for every row. A row that is
                            ' neither new nor edited then produces no statement, instead of
                            ' running the previous row's SQL again.
                            mySQL = ""
                            sqlParams.Clear()
                            ' A new row is inserted without any line column, and the database side
                            ' decides its value. The same pattern is repeated for every grid
                            ' below.
                            If iRowState = 1 Then
                                mySQL = "INSERT INTO `apk_pformal`(`user_edit`,`grpe`,`branch`,`nik`,`pend`,`drpen`,`samppen`,`nm_pend`,`lt`,jurusan,ipk)"
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strPend) & "," & Prm(strDrPen) & "," & Prm(strSampPen) & "," & Prm(strNmPend) & "," & Prm(strLt) & "," & Prm(strJurusan) & "," & Prm(strIpk) & " )"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`pend`=" & Prm(strPend) & ",`drpen`=" & Prm(strDrPen) & ",`samppen` = " & Prm(strSampPen) & ",`nm_pend` =" & Prm(strNmPend) & ",`lt`=" & Prm(strLt) & ",`jurusan`=" & Prm(strJurusan) & ",`ipk`=" & Prm(strIpk) & " "
                                    ' An edited row is updated by branch, nik and line. CStr turns
                                    ' the Short line number into text before it is passed through
                                    ' Prm.
                                    mySQL = "UPDATE `apk_pformal` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))
                                End If
                            End If
                            ' Each row runs in its own Try with an empty Catch. A failing row is
                            ' skipped silently, the remaining rows still run, and the final
                            ' "saved" message is shown regardless.
                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next

                End If
                ' The informal-education rows are gated by TabCtrl tab 1 and TabCtr1 tab 1.
                ' strNamek is reused here for the course-provider name from column 4, which is
                ' safe because the apk_pribadi statement has already run.
                If TabCtrl.Tabs(1).Appearance.ForeColor = Color.Red And TabCtr1.Tabs(1).Appearance.ForeColor = Color.Red Then
                    'GrdIFormal
                    For Each rowhk As UltraGridRow In GrdIFormal.Rows
                        strPend = rowhk.Cells(1).Text
                        strDrPen = rowhk.Cells(2).Text
                        strSampPen = rowhk.Cells(3).Text
                        strNamek = rowhk.Cells(4).Text
                        strJurusan = rowhk.Cells(5).Text
                        strKeterangan = rowhk.Cells(6).Text
                        iRowState = rowhk.Cells(7).Value
                        iRowEdit = rowhk.Cells(8).Value
                        iRowLine = rowhk.Cells(9).Value
                        If strPend.Trim <> "" And strDrPen.Trim <> "" And strSampPen.Trim <> "" And strNamek <> "" Then
                            mySQL = ""
                            sqlParams.Clear()
                            If iRowState = 1 Then
                                ' strPend goes to Kursus, strDrPen and strSampPen to drkur and
                                ' sampkur, and strJurusan to cd_jurusan. The UPDATE uses the same
                                ' mapping with the column written as kursus.
                                mySQL = "INSERT INTO `apk_pinformal`(`user_edit`,`grpe`,`branch`,`nik`,`Kursus`,`drkur`,`sampkur`,`nm_pend`,`cd_jurusan`,`Keterangan`)"
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strPend) & "," & Prm(strDrPen) & "," & Prm(strSampPen) & "," & Prm(strNamek) & "," & Prm(strJurusan) & "," & Prm(strKeterangan) & " )"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`kursus`=" & Prm(strPend) & ",`drkur`=" & Prm(strDrPen) & ",`sampkur`=" & Prm(strSampPen) & ",`nm_pend`=" & Prm(strNamek) & ",`cd_jurusan`=" & Prm(strJurusan) & ",`Keterangan`= " & Prm(strKeterangan)
                                    mySQL = "UPDATE `apk_pinformal` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))
                                End If
                            End If
                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next
                End If

                ' Both the language grid and the skills grid are written under the single gate
                ' TabCtr1 tab 2.
                If TabCtrl.Tabs(1).Appearance.ForeColor = Color.Red And TabCtr1.Tabs(2).Appearance.ForeColor = Color.Red Then
                    'grdbahasa
                    For Each rowhk As UltraGridRow In GrdBahasa.Rows
                        strNamek = rowhk.Cells(1).Text
                        strMembaca = rowhk.Cells(2).Text
                        strBerbicara = rowhk.Cells(3).Text
                        strMenulis = rowhk.Cells(4).Text
                        iRowState = rowhk.Cells(5).Value
                        iRowEdit = rowhk.Cells(6).Value
                        iRowLine = rowhk.Cells(7).Value
                        ' A language row needs only its language name (column 1). Empty reading,
                        ' speaking and writing values are saved as empty strings.
                        If strNamek.Trim <> "" Then
                            mySQL = ""
                            sqlParams.Clear()
                            If iRowState = 1 Then
                                mySQL = "INSERT INTO `apk_pbahasa`(`user_edit`,`grpe`,`branch`,`nik`,`bahasa`,`membaca`,`berbicara`,`menulis`)"
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strNamek) & "," & Prm(strMembaca) & "," & Prm(strBerbicara) & "," & Prm(strMenulis) & " )"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`bahasa`=" & Prm(strNamek) & ",`membaca`=" & Prm(strMembaca) & ",`berbicara`=" & Prm(strBerbicara) & ",`menulis`=" & Prm(strMenulis)
                                    mySQL = "UPDATE `apk_pbahasa` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))

                                End If
                            End If

                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next
                    'Grdkeahilan
                    For Each rowhk As UltraGridRow In Grdkeahilan.Rows
                        ' A skill row is saved only when both the skill and its description are
                        ' non-blank after trimming.
                        strSkill = rowhk.Cells(1).Text
                        strKeterangan = rowhk.Cells(2).Text
                        iRowState = rowhk.Cells(3).Value
                        iRowEdit = rowhk.Cells(4).Value
                        iRowLine = rowhk.Cells(5).Value
                        If strSkill.Trim <> "" And strKeterangan.Trim <> "" Then
                            mySQL = ""
                            sqlParams.Clear()
                            If iRowState = 1 Then
                                mySQL = "INSERT INTO `apk_pkeahlian`(`user_edit`,`grpe`,`branch`,`nik`,`skill`,`keterangan`)"
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strSkill) & "," & Prm(strKeterangan) & " )"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`skill`=" & Prm(strSkill) & ",`keterangan`=" & Prm(strKeterangan)
                                    mySQL = "UPDATE `apk_pkeahlian` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))
                                End If
                            End If
                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next
                End If

                If TabCtrl.Tabs(2).Appearance.ForeColor = Color.Red And TabCtr4.Tabs(0).Appearance.ForeColor = Color.Red Then
                    ' The work-experience rows need TabCtrl tab 2 and TabCtr4 tab 0 red. The
                    ' company name is read from column 3 before the from date in column 1, and a
                    ' row is saved only when both are non-blank.
                    For Each rowhk As UltraGridRow In GrdExp.Rows
                        'GrdExp
                        strNmCom = rowhk.Cells(3).Text
                        strDrPek = rowhk.Cells(1).Text
                        strSampPek = rowhk.Cells(2).Text
                        strUsaha = rowhk.Cells(4).Text
                        strJabAwal = rowhk.Cells(5).Text
                        strJabAkhir = rowhk.Cells(6).Text
                        strGajiAwal = rowhk.Cells(7).Text
                        strGajiAkhir = rowhk.Cells(8).Text
                        strTugas = rowhk.Cells(9).Text
                        strAlasanKeluar = rowhk.Cells(10).Text
                        iRowState = rowhk.Cells(11).Value
                        iRowEdit = rowhk.Cells(12).Value
                        iRowLine = rowhk.Cells(13).Value
                        If strNmCom.Trim <> "" And strDrPek.Trim <> "" Then
                            mySQL = ""
                            sqlParams.Clear()
                            If iRowState = 1 Then
                                ' The first and last job titles go to cd_jab and cd_jabak, and the
                                ' first and last salaries to gaj_p and gaj_ak, all as text
                                ' parameters.
                                mySQL = "INSERT INTO `apkp_pengalaman`(`user_edit`,`grpe`,`branch`,`nik`,`nm_com`,`drpek`,`samp_p`,`usaha`,`cd_jab`,`cd_jabak`,`gaj_p`,`gaj_ak`,`tug_ak`,`als_k`)"
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strNmCom) & "," & Prm(strDrPek) & "," & Prm(strSampPek) & "," & Prm(strUsaha) & "," & Prm(strJabAwal) & "," & Prm(strJabAkhir) & "," & Prm(strGajiAwal) & "," & Prm(strGajiAkhir) & "," & Prm(strTugas) & "," & Prm(strAlasanKeluar) & " )"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`nm_com`=" & Prm(strNmCom) & ",`drpek`=" & Prm(strDrPek) & ",`samp_p`=" & Prm(strSampPek) & ",`usaha`=" & Prm(strUsaha) & ",`cd_jab`=" & Prm(strJabAwal) & ",`cd_jabak` = " & Prm(strJabAkhir) & ",`gaj_p`= " & Prm(strGajiAwal) & ",`gaj_ak` =" & Prm(strGajiAkhir) & ", `tug_ak` = " & Prm(strTugas) & ",`als_k` = " & Prm(strAlasanKeluar)
                                    mySQL = "UPDATE `apkp_pengalaman` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))
                                End If
                            End If
                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next
                End If
                ' The reference rows need TabCtrl tab 2 and TabCtr4 tab 1 red. A non-blank name in
                ' column 1 is the only requirement.
                If TabCtrl.Tabs(2).Appearance.ForeColor = Color.Red And TabCtr4.Tabs(1).Appearance.ForeColor = Color.Red Then
                    'GrdRef
                    For Each rowhk As UltraGridRow In GrdRef.Rows
                        strNmRef = rowhk.Cells(1).Text
                        strAlmtRef = rowhk.Cells(2).Text
                        strJabRef = rowhk.Cells(3).Text
                        iRowState = rowhk.Cells(4).Value
                        iRowEdit = rowhk.Cells(5).Value
                        iRowLine = rowhk.Cells(6).Value
                        If strNmRef.Trim <> "" Then
                            mySQL = ""
                            sqlParams.Clear()
                            If iRowState = 1 Then
                                mySQL = "INSERT INTO `apkp_refrensi`(`user_edit`,`grpe`,`branch`,`nik`,`nama`,`alamat`,`cd_jab`)"
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strNmRef) & "," & Prm(strAlmtRef) & "," & Prm(strJabRef) & " )"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`nama`=" & Prm(strNmRef) & ",`alamat`=" & Prm(strAlmtRef) & ",`cd_jab`=" & Prm(strJabRef)
                                    mySQL = "UPDATE `apkp_refrensi` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))
                                End If
                            End If
                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next
                End If

                ' The sibling rows need TabCtrl tab 3 and TabCtr3 tab 1 red. Column 6 feeds cd_jab
                ' and column 4 feeds cd_pend, so the grid order differs from the insert order.
                If TabCtrl.Tabs(3).Appearance.ForeColor = Color.Red And TabCtr3.Tabs(1).Appearance.ForeColor = Color.Red Then
                    'grdsk
                    For Each rowhk As UltraGridRow In grdsk.Rows
                        strNmSdr = rowhk.Cells(1).Text
                        strJnsKelamin = rowhk.Cells(2).Text
                        strThnLhr = rowhk.Cells(3).Text
                        strJabSdr = rowhk.Cells(6).Text
                        strPendSdr = rowhk.Cells(4).Text
                        strPekerjaanSdr = rowhk.Cells(5).Text
                        iRowState = rowhk.Cells(7).Value
                        iRowEdit = rowhk.Cells(8).Value
                        iRowLine = rowhk.Cells(9).Value
                        If strNmSdr.Trim <> "" Then
                            mySQL = ""
                            sqlParams.Clear()
                            If iRowState = 1 Then
                                mySQL = "INSERT INTO `apkk_sdrkdg`(`user_edit`,`grpe`,`branch`,`nik`,`nama`,`jns_kelamin`,`thn_lhr`,`cd_jab`,`cd_pend`,`pekerjaan`)"
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strNmSdr) & "," & Prm(strJnsKelamin) & "," & Prm(strThnLhr) & "," & Prm(strJabSdr) & ", " & Prm(strPendSdr) & "," & Prm(strPekerjaanSdr) & ")"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`nama`=" & Prm(strNmSdr) & ",`jns_kelamin`=" & Prm(strJnsKelamin) & ",`thn_lhr`=" & Prm(strThnLhr) & ",`cd_jab`=" & Prm(strJabSdr) & ",`cd_pend`=" & Prm(strPendSdr) & ", `pekerjaan` = " & Prm(strPekerjaanSdr)
                                    mySQL = "UPDATE `apkk_sdrkdg` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))

                                End If
                            End If
                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next
                End If
                If TabCtrl.Tabs(3).Appearance.ForeColor = Color.Red And TabCtr3.Tabs(2).Appearance.ForeColor = Color.Red Then
                    ' The acquaintance rows need TabCtrl tab 3 and TabCtr3 tab 2 red. The insert
                    ' order is name, cd_jab from column 3, hubungan from column 4, then pekerjaan
                    ' from column 2.
                    For Each rowhk As UltraGridRow In grdkenalan.Rows
                        'grdkenalan
                        strNmKenalan = rowhk.Cells(1).Text
                        strPekerjaan = rowhk.Cells(2).Text
                        strJabKenalan = rowhk.Cells(3).Text
                        strHubungan = rowhk.Cells(4).Text
                        iRowState = rowhk.Cells(5).Value
                        iRowEdit = rowhk.Cells(6).Value
                        iRowLine = rowhk.Cells(7).Value
                        If strNmKenalan.Trim <> "" Then
                            mySQL = ""
                            sqlParams.Clear()
                            If iRowState = 1 Then
                                mySQL = "INSERT INTO `apkk_sdrknln`(`user_edit`,`grpe`,`branch`,`nik`,`nama`,`cd_jab`,`hubungan`,`pekerjaan`)"
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strNmKenalan) & "," & Prm(strJabKenalan) & "," & Prm(strHubungan) & "," & Prm(strPekerjaan) & ")"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`nama` = " & Prm(strNmKenalan) & " ,`cd_jab`=" & Prm(strJabKenalan) & ",`hubungan`=" & Prm(strHubungan) & ",`pekerjaan`=" & Prm(strPekerjaan)
                                    mySQL = "UPDATE `apkk_sdrknln` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))
                                End If
                            End If
                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next
                End If

                ' The activity rows depend only on TabCtrl tab 4 being red, with no sub-tab test.
                If TabCtrl.Tabs(4).Appearance.ForeColor = Color.Red Then
                    'grdkegiatan
                    For Each rowhk As UltraGridRow In grdkegiatan.Rows
                        strKegiatan = rowhk.Cells(1).Text
                        strDari = rowhk.Cells(2).Text
                        strSampai = rowhk.Cells(3).Text
                        strAlamatKeg = rowhk.Cells(4).Text
                        strTelepon = rowhk.Cells(5).Text
                        strDeskripsi = rowhk.Cells(6).Text
                        strStatusmenjabat = rowhk.Cells(7).Text
                        iRowState = rowhk.Cells(8).Value
                        iRowEdit = rowhk.Cells(9).Value
                        iRowLine = rowhk.Cells(10).Value
                        If strKegiatan.Trim <> "" Then
                            mySQL = ""
                            sqlParams.Clear()
                            If iRowState = 1 Then
                                mySQL = "INSERT INTO `apk_kegiatan`(`user_edit`,`grpe`,`branch`,`nik`,`nama`,`dari`,`sampai`,`alamat`,`cd_jab`,`telepon`,`jns_organisasi`)"
                                ' cd_jab takes column 7 and jns_organisasi takes column 6, the
                                ' reverse of the grid order. The UPDATE below uses the same
                                ' mapping.
                                mySQL = mySQL & " VALUES(" & Prm(strusr) & "," & Prm(strgrp) & "," & Prm(strgbra) & "," & Prm(stsNamek) & "," & Prm(strKegiatan) & "," & Prm(strDari) & "," & Prm(strSampai) & "," & Prm(strAlamatKeg) & "," & Prm(strStatusmenjabat) & "," & Prm(strTelepon) & "," & Prm(strDeskripsi) & ")"
                            Else
                                If iRowEdit = 1 Then
                                    mySQL = "`user_update`=" & Prm(strusr) & ",`grpu`=" & Prm(strgrp) & ",`nama`=" & Prm(strKegiatan) & ",`dari`=" & Prm(strDari) & ",`sampai`=" & Prm(strSampai) & ",`alamat`=" & Prm(strAlamatKeg) & ",`cd_jab`=" & Prm(strStatusmenjabat) & ", `telepon` = " & Prm(strTelepon) & ",`jns_organisasi` = " & Prm(strDeskripsi)
                                    mySQL = "UPDATE `apk_kegiatan` SET " & mySQL & " WHERE `branch`=" & Prm(strgbra) & " AND `nik`=" & Prm(stsNamek) & " AND `line`=" & Prm(CStr(iRowLine))
                                End If
                            End If
                            Try
                                If mySQL <> "" Then
                                    myCommand = New MySqlCommand(mySQL, Conn)
                                    myCommand.Parameters.AddRange(sqlParams.ToArray())
                                    myCommand.ExecuteNonQuery()
                                End If
                            Catch myerror As Exception
                            End Try
                        End If
                    Next
                End If
            End If
            ' The confirmation shows the NIK used as the key. After a save it appears even when no
            ' apk_pribadi field changed or some grid rows failed silently.
            If strstat = "D" Then
                MessageBox.Show("NIK=" & stsNamek & " telah dihapus ")
            Else
                MessageBox.Show("NIK=" & stsNamek & " telah disimpan ")
            End If

        Catch myerror As Exception
            ' Errors not handled inside, for example failing to open the personalia connection,
            ' land here. The method then continues to the close and PClear below.
            MessageBox.Show("Error code: " & myerror.Message)
        End Try
        ' Only the end of the method calls PClear, whether after a save, a delete or the outer
        ' error handler. The early Exit Sub paths above leave the form's contents in place.
        Conn.Close()
        Me.Cursor = Cursors.Default
        Call PClear()
    End Sub
End Class
