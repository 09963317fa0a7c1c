-- Personnel and payroll screens: personnel letters and forms (pkei, pksppk, pkak, pkpromosi, pksp, ppmp, ppek),
-- attendance (paea, paea1), trips, leave and loan requests (paspd, paspithk, pspp), payroll
-- (pgaji) and payroll tax (PayrollPajak1, PayrollPajak2). Tables hold the columns the screens'
-- queries use.
USE `nornemex`;

-- Departments.
CREATE TABLE `master_department` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Sections (bagian).
CREATE TABLE `master_bagian` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Late fines of a branch: minutes late from nil1 to nil2 cost denda.
CREATE TABLE `mu_ds` (
  `branch` VARCHAR(10) NOT NULL,
  `jenis` VARCHAR(10) NOT NULL DEFAULT '',
  `nil1` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `nil2` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `denda` DECIMAL(18,2) NOT NULL DEFAULT 0
);

USE `personalia`;

-- Positions (jabatan).
CREATE TABLE `master_jabatan` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Schools / education levels.
CREATE TABLE `master_sekolah` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Study majors.
CREATE TABLE `master_jurusan` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Per-branch personnel settings; kom_jht the JHT component that the salary run writes.
CREATE TABLE `master_setup` (
  `branch` VARCHAR(10) NOT NULL,
  `kd_cbg_personalia` VARCHAR(10) NOT NULL DEFAULT '',
  `kom_jht` INT NULL,
  PRIMARY KEY (`branch`)
);

-- Employees (pelamar 1 = hired) with their branch and department.
CREATE TABLE `apk_pribadi` (
  `branch` VARCHAR(10) NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `namek` VARCHAR(100) NOT NULL DEFAULT '',
  `password_absensi` VARCHAR(50) NOT NULL DEFAULT '',
  `cd_branch` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `sts_kywn` VARCHAR(2) NOT NULL DEFAULT '',
  `pelamar` INT NOT NULL DEFAULT 0,
  `tgl_mskkrj` DATE NULL,
  `tgl_klrkrj` DATE NULL,
  `cd_jab` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_bagian` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_level` VARCHAR(10) NOT NULL DEFAULT '',
  `ms_percb` VARCHAR(1) NOT NULL DEFAULT '',
  `alamat` VARCHAR(200) NOT NULL DEFAULT '',
  `tmplahir` VARCHAR(50) NOT NULL DEFAULT '',
  `tgl_lhr` DATE NULL,
  `agama` VARCHAR(20) NOT NULL DEFAULT '',
  `tlp_hp` VARCHAR(30) NOT NULL DEFAULT '',
  `no_ktp` VARCHAR(30) NOT NULL DEFAULT '',
  `npwp` VARCHAR(30) NOT NULL DEFAULT '',
  `jns_kl` VARCHAR(1) NOT NULL DEFAULT '',
  `pend_thr` VARCHAR(20) NOT NULL DEFAULT '',
  `nm_ibu` VARCHAR(100) NOT NULL DEFAULT '',
  `kaos` VARCHAR(5) NOT NULL DEFAULT '',
  -- What the employee application (pkak) writes besides: personal, job conditions, family, status.
  `dst` VARCHAR(100) NOT NULL DEFAULT '',
  `keturunan` VARCHAR(100) NOT NULL DEFAULT '',
  `warga_type` VARCHAR(100) NOT NULL DEFAULT '',
  `no_SIM` VARCHAR(100) NOT NULL DEFAULT '',
  `sts_kawin` VARCHAR(100) NOT NULL DEFAULT '',
  `sts_rmh` VARCHAR(100) NOT NULL DEFAULT '',
  `hby` VARCHAR(100) NOT NULL DEFAULT '',
  `gelar` VARCHAR(100) NOT NULL DEFAULT '',
  `refensi` VARCHAR(100) NOT NULL DEFAULT '',
  `nm_hub` VARCHAR(100) NOT NULL DEFAULT '',
  `hub_hub` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_hub` VARCHAR(100) NOT NULL DEFAULT '',
  `nm_hub2` VARCHAR(100) NOT NULL DEFAULT '',
  `hub_hub2` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_hub2` VARCHAR(100) NOT NULL DEFAULT '',
  `lingk_pekerjaan` VARCHAR(100) NOT NULL DEFAULT '',
  `jns_pek` VARCHAR(100) NOT NULL DEFAULT '',
  `ket_kondisi` VARCHAR(100) NOT NULL DEFAULT '',
  `kerja_shift` VARCHAR(100) NOT NULL DEFAULT '',
  `alasan_shift` VARCHAR(100) NOT NULL DEFAULT '',
  `ganti_rotasi` VARCHAR(100) NOT NULL DEFAULT '',
  `alasan_ganti` VARCHAR(100) NOT NULL DEFAULT '',
  `lembur` VARCHAR(100) NOT NULL DEFAULT '',
  `alasan_lembur` VARCHAR(100) NOT NULL DEFAULT '',
  `kerja_malam` VARCHAR(100) NOT NULL DEFAULT '',
  `alasan_kerjamlm` VARCHAR(100) NOT NULL DEFAULT '',
  `jln_daerah` VARCHAR(100) NOT NULL DEFAULT '',
  `alasan_jln` VARCHAR(100) NOT NULL DEFAULT '',
  `tmp_daerah` VARCHAR(100) NOT NULL DEFAULT '',
  `alasan_daerah` VARCHAR(100) NOT NULL DEFAULT '',
  `nm_ayah` VARCHAR(100) NOT NULL DEFAULT '',
  `tmplhr_ayah` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_ayah` VARCHAR(100) NOT NULL DEFAULT '',
  `tlp_ayah` VARCHAR(100) NOT NULL DEFAULT '',
  `tmplhr_ibu` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_ibu` VARCHAR(100) NOT NULL DEFAULT '',
  `tlp_ibu` VARCHAR(100) NOT NULL DEFAULT '',
  `nm_suami` VARCHAR(100) NOT NULL DEFAULT '',
  `tmplhr_suami` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_suami` VARCHAR(100) NOT NULL DEFAULT '',
  `tlp_suami` VARCHAR(100) NOT NULL DEFAULT '',
  `nm_istri` VARCHAR(100) NOT NULL DEFAULT '',
  `tmplhr_istri` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_istri` VARCHAR(100) NOT NULL DEFAULT '',
  `telp_istri` VARCHAR(100) NOT NULL DEFAULT '',
  `nm_anak1` VARCHAR(100) NOT NULL DEFAULT '',
  `tmplhr_anak1` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_anak1` VARCHAR(100) NOT NULL DEFAULT '',
  `tlp_anak1` VARCHAR(100) NOT NULL DEFAULT '',
  `nm_anak2` VARCHAR(100) NOT NULL DEFAULT '',
  `tmplhr_anak2` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_anak2` VARCHAR(100) NOT NULL DEFAULT '',
  `tlp_anak2` VARCHAR(100) NOT NULL DEFAULT '',
  `nm_anak3` VARCHAR(100) NOT NULL DEFAULT '',
  `tmplhr_anak3` VARCHAR(100) NOT NULL DEFAULT '',
  `almt_anak3` VARCHAR(100) NOT NULL DEFAULT '',
  `tlp_anak3` VARCHAR(100) NOT NULL DEFAULT '',
  `keturunan_ayah` VARCHAR(100) NOT NULL DEFAULT '',
  `keturunan_ibu` VARCHAR(100) NOT NULL DEFAULT '',
  `keturunan_suami` VARCHAR(100) NOT NULL DEFAULT '',
  `keturunan_istri` VARCHAR(100) NOT NULL DEFAULT '',
  `keturunan_anak1` VARCHAR(100) NOT NULL DEFAULT '',
  `keturunan_anak2` VARCHAR(100) NOT NULL DEFAULT '',
  `keturunan_anak3` VARCHAR(100) NOT NULL DEFAULT '',
  `pendidikan_ayah` VARCHAR(100) NOT NULL DEFAULT '',
  `pendidikan_ibu` VARCHAR(100) NOT NULL DEFAULT '',
  `pendidikan_suami` VARCHAR(100) NOT NULL DEFAULT '',
  `pendidikan_istri` VARCHAR(100) NOT NULL DEFAULT '',
  `pendidikan_anak1` VARCHAR(100) NOT NULL DEFAULT '',
  `pendidikan_anak2` VARCHAR(100) NOT NULL DEFAULT '',
  `pendidikan_anak3` VARCHAR(100) NOT NULL DEFAULT '',
  `jlh_k_lk` VARCHAR(100) NOT NULL DEFAULT '',
  `jlh_a_lk` VARCHAR(100) NOT NULL DEFAULT '',
  `jlh_k_pr` VARCHAR(100) NOT NULL DEFAULT '',
  `jlh_a_pr` VARCHAR(100) NOT NULL DEFAULT '',
  `peng_samp` VARCHAR(100) NOT NULL DEFAULT '',
  `jml_hut` VARCHAR(100) NOT NULL DEFAULT '',
  `mul_krj` VARCHAR(100) NOT NULL DEFAULT '',
  `penj_singkat` VARCHAR(100) NOT NULL DEFAULT '',
  `pph` VARCHAR(100) NOT NULL DEFAULT '',
  `thr` VARCHAR(100) NOT NULL DEFAULT '',
  `intv` VARCHAR(100) NOT NULL DEFAULT '',
  `intv_ket` VARCHAR(100) NOT NULL DEFAULT '',
  `kep_pnrm` VARCHAR(100) NOT NULL DEFAULT '',
  `pnrm_ket` VARCHAR(100) NOT NULL DEFAULT '',
  `jht` VARCHAR(100) NOT NULL DEFAULT '',
  `jp` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(100) NOT NULL DEFAULT '',
  `grpe` VARCHAR(100) NOT NULL DEFAULT '',
  `user_update` VARCHAR(100) NOT NULL DEFAULT '',
  `grpu` VARCHAR(100) NOT NULL DEFAULT '',
  `tglhr_ayah` DATE NULL,
  `tglhr_ibu` DATE NULL,
  `tglhr_suami` DATE NULL,
  `tglhr_istri` DATE NULL,
  `tglhr_anak1` DATE NULL,
  `tglhr_anak2` DATE NULL,
  `tglhr_anak3` DATE NULL,
  `tglawl_kontrak` DATE NULL,
  `tglahr_kontrak` DATE NULL,
  PRIMARY KEY (`branch`, `nik`)
);

-- The application's detail lists, one row per grid line (line numbers the rows): formal and
-- informal education, languages, skills, work experience, references, siblings, acquaintances
-- in the company, and activities.
CREATE TABLE `apk_pformal` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `pend` VARCHAR(50) NOT NULL DEFAULT '', `drpen` VARCHAR(20) NOT NULL DEFAULT '', `samppen` VARCHAR(20) NOT NULL DEFAULT '',
  `nm_pend` VARCHAR(100) NOT NULL DEFAULT '', `lt` VARCHAR(100) NOT NULL DEFAULT '', `jurusan` VARCHAR(100) NOT NULL DEFAULT '',
  `ipk` VARCHAR(20) NOT NULL DEFAULT '', `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));
CREATE TABLE `apk_pinformal` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `Kursus` VARCHAR(100) NOT NULL DEFAULT '', `drkur` VARCHAR(20) NOT NULL DEFAULT '', `sampkur` VARCHAR(20) NOT NULL DEFAULT '',
  `nm_pend` VARCHAR(100) NOT NULL DEFAULT '', `cd_jurusan` VARCHAR(100) NOT NULL DEFAULT '', `Keterangan` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));
CREATE TABLE `apk_pbahasa` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `bahasa` VARCHAR(50) NOT NULL DEFAULT '', `membaca` VARCHAR(20) NOT NULL DEFAULT '', `berbicara` VARCHAR(20) NOT NULL DEFAULT '',
  `menulis` VARCHAR(20) NOT NULL DEFAULT '', `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));
CREATE TABLE `apk_pkeahlian` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `skill` VARCHAR(100) NOT NULL DEFAULT '', `keterangan` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));
CREATE TABLE `apkp_pengalaman` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `nm_com` VARCHAR(100) NOT NULL DEFAULT '', `drpek` VARCHAR(20) NOT NULL DEFAULT '', `samp_p` VARCHAR(20) NOT NULL DEFAULT '',
  `usaha` VARCHAR(100) NOT NULL DEFAULT '', `cd_jab` VARCHAR(100) NOT NULL DEFAULT '', `cd_jabak` VARCHAR(100) NOT NULL DEFAULT '',
  `gaj_p` VARCHAR(30) NOT NULL DEFAULT '', `gaj_ak` VARCHAR(30) NOT NULL DEFAULT '', `tug_ak` VARCHAR(200) NOT NULL DEFAULT '',
  `als_k` VARCHAR(200) NOT NULL DEFAULT '', `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));
CREATE TABLE `apkp_refrensi` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `nama` VARCHAR(100) NOT NULL DEFAULT '', `alamat` VARCHAR(200) NOT NULL DEFAULT '', `cd_jab` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));
CREATE TABLE `apkk_sdrkdg` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `nama` VARCHAR(100) NOT NULL DEFAULT '', `jns_kelamin` VARCHAR(20) NOT NULL DEFAULT '', `thn_lhr` VARCHAR(20) NOT NULL DEFAULT '',
  `cd_jab` VARCHAR(100) NOT NULL DEFAULT '', `cd_pend` VARCHAR(100) NOT NULL DEFAULT '', `pekerjaan` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));
CREATE TABLE `apkk_sdrknln` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `nama` VARCHAR(100) NOT NULL DEFAULT '', `cd_jab` VARCHAR(100) NOT NULL DEFAULT '', `hubungan` VARCHAR(100) NOT NULL DEFAULT '',
  `pekerjaan` VARCHAR(100) NOT NULL DEFAULT '', `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));
CREATE TABLE `apk_kegiatan` (`line` INT NOT NULL AUTO_INCREMENT, `branch` VARCHAR(10) NOT NULL, `nik` VARCHAR(30) NOT NULL,
  `nama` VARCHAR(100) NOT NULL DEFAULT '', `dari` VARCHAR(20) NOT NULL DEFAULT '', `sampai` VARCHAR(20) NOT NULL DEFAULT '',
  `alamat` VARCHAR(200) NOT NULL DEFAULT '', `cd_jab` VARCHAR(100) NOT NULL DEFAULT '', `telepon` VARCHAR(30) NOT NULL DEFAULT '',
  `jns_organisasi` VARCHAR(200) NOT NULL DEFAULT '', `user_edit` VARCHAR(20) NOT NULL DEFAULT '', `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '', `grpu` VARCHAR(10) NOT NULL DEFAULT '', PRIMARY KEY (`line`), KEY (`branch`, `nik`));

-- Daily attendance: jam_msk/jam_klr the times clocked (HHmm), ojam_msk/ojam_klr the working
-- hours of the day, status '' present, 'L' late, 'A' absent, ...
CREATE TABLE `absensi` (
  `branch` VARCHAR(10) NOT NULL,
  `trdate` DATE NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `cd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `jam_msk` VARCHAR(8) NULL,
  `jam_klr` VARCHAR(8) NULL,
  `ojam_msk` VARCHAR(8) NOT NULL DEFAULT '',
  `ojam_klr` VARCHAR(8) NOT NULL DEFAULT '',
  `status` VARCHAR(2) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `hr_libur` INT NOT NULL DEFAULT 0,
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trdate`, `nik`)
);

-- Salary components of a branch; a new one (saved with code 0) takes the next code.
CREATE TABLE `master_komponen_sal` (
  `branch` VARCHAR(10) NOT NULL,
  `code` INT NOT NULL AUTO_INCREMENT,
  `Nama` VARCHAR(100) NOT NULL DEFAULT '',
  `faktor` VARCHAR(2) NOT NULL DEFAULT '',
  `hitung_hr_kerja` VARCHAR(2) NOT NULL DEFAULT '',
  `status` VARCHAR(2) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`),
  KEY (`code`)
);

-- The employees a branch pays, and how (hitung).
CREATE TABLE `krwn_sal` (
  `branch` VARCHAR(10) NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `hitung` VARCHAR(2) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `nik`)
);

-- Transfer / promotion / demotion letters (jenis '1' ...).
CREATE TABLE `trhsmfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `jenis` VARCHAR(1) NOT NULL DEFAULT '',
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `ncd_bra` VARCHAR(10) NOT NULL DEFAULT '',
  `ncd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `ncd_jab` VARCHAR(10) NOT NULL DEFAULT '',
  `ncd_bagian` VARCHAR(10) NOT NULL DEFAULT '',
  `ncd_level` VARCHAR(10) NOT NULL DEFAULT '',
  `nstatus` VARCHAR(2) NOT NULL DEFAULT '',
  `ocd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `ocd_jab` VARCHAR(10) NOT NULL DEFAULT '',
  `ocd_bagian` VARCHAR(10) NOT NULL DEFAULT '',
  `ocd_level` VARCHAR(10) NOT NULL DEFAULT '',
  `ostatus` VARCHAR(2) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- Makes the attendance rows of a day (dtdate) for the hired employees of a branch, or for one
-- employee (strnik), that have none yet: the working hours of that weekday, status 'A' until
-- they clock in; a holiday or a day with no working hours is marked hr_libur 1.
DELIMITER //
CREATE PROCEDURE `sp_gen_absensi`(IN strusr VARCHAR(20), IN strgrp VARCHAR(10), IN strbranch VARCHAR(10),
                                  IN dtdate DATE, IN strnik VARCHAR(30))
BEGIN
  DECLARE vmsk VARCHAR(8);
  DECLARE vklr VARCHAR(8);
  DECLARE vlibur INT DEFAULT 0;
  SET vmsk = IFNULL((SELECT `jam_msk` FROM `master_jam_kerja` WHERE `branch` = strbranch AND `hari` = DAYOFWEEK(dtdate) - 1 LIMIT 1), '');
  SET vklr = IFNULL((SELECT `jam_klr` FROM `master_jam_kerja` WHERE `branch` = strbranch AND `hari` = DAYOFWEEK(dtdate) - 1 LIMIT 1), '');
  IF vmsk = '' OR EXISTS (SELECT 1 FROM `master_hari_libur` WHERE `branch` = strbranch AND `date` = dtdate) THEN
    SET vlibur = 1;
  END IF;
  INSERT INTO `absensi` (`user_edit`, `grpe`, `branch`, `trdate`, `nik`, `cd_dep`, `ojam_msk`, `ojam_klr`, `status`, `hr_libur`)
  SELECT strusr, strgrp, p.`branch`, dtdate, p.`nik`, p.`cd_dep`, vmsk, vklr, IF(vlibur = 1, '', 'A'), vlibur
  FROM `apk_pribadi` p
  WHERE p.`branch` = strbranch AND p.`pelamar` = 1 AND p.`tgl_mskkrj` <= dtdate
    AND (p.`tgl_klrkrj` IS NULL OR p.`tgl_klrkrj` >= dtdate)
    AND (IFNULL(strnik, '') = '' OR p.`nik` = strnik)
    AND NOT EXISTS (SELECT 1 FROM `absensi` a WHERE a.`branch` = p.`branch` AND a.`trdate` = dtdate AND a.`nik` = p.`nik`);
END //
DELIMITER ;

-- PPh 21 tax brackets of a year: income from batas1 to batas2 (-1 = no upper bound) is taxed
-- iuran_npwp percent; iuran_non_npwp is the surcharge percent without a tax number (NPWP).
CREATE TABLE `master_pph_iuran` (
  `tahun` INT NOT NULL,
  `batas1` INT NOT NULL DEFAULT 0,
  `batas2` INT NOT NULL DEFAULT 0,
  `iuran_npwp` INT NOT NULL DEFAULT 0,
  `iuran_non_npwp` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`tahun`, `batas1`)
);

-- Non-taxable income (PTKP) of a year per marital status.
CREATE TABLE `master_ptkp` (
  `tahun` INT NOT NULL,
  `status` VARCHAR(10) NOT NULL,
  `sendiri` INT NOT NULL DEFAULT 0,
  `istri` INT NOT NULL DEFAULT 0,
  `tg1` INT NOT NULL DEFAULT 0,
  `tg2` INT NOT NULL DEFAULT 0,
  `tg3` INT NOT NULL DEFAULT 0,
  `total` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`tahun`, `status`)
);

-- Pay of an employee: each component's value from its effective date (hitung_hr_kerja: '' a fixed
-- amount, 1..5 per day present, absent, on time, worked on a holiday, late).
CREATE TABLE `krwn_sal_nilai` (
  `branch` VARCHAR(10) NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `cd_kom` INT NOT NULL,
  `kom_faktor` VARCHAR(2) NOT NULL DEFAULT '',
  `nilai` DECIMAL(15,2) NOT NULL DEFAULT 0,
  `dt_efective` DATE NOT NULL,
  `hitung_hr_kerja` VARCHAR(2) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `nik`, `cd_kom`, `dt_efective`)
);

-- What a pay period (or a THR on tgl_thr) pays an employee per component; tambahan 1 = entered by hand;
-- total_gaji_jht the pay the JHT row's share is worked from.
CREATE TABLE `krwn_sal_byr` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `year` INT NOT NULL,
  `month` INT NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `cd_kom` INT NOT NULL DEFAULT 0,
  `kom_faktor` VARCHAR(2) NOT NULL DEFAULT '',
  `total` DECIMAL(15,2) NOT NULL DEFAULT 0,
  `keterangan` VARCHAR(200) NOT NULL DEFAULT '',
  `hari_bayar` INT NOT NULL DEFAULT 0,
  `tgl_thr` DATE NULL,
  `tambahan` INT NOT NULL DEFAULT 0,
  `total_gaji_jht` DECIMAL(15,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`id`),
  KEY (`branch`, `year`, `month`, `nik`)
);

-- Attendance of a pay period summed per employee.
CREATE TABLE `absensi1` (
  `branch` VARCHAR(10) NOT NULL,
  `tahun` INT NOT NULL,
  `bulan` INT NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `jhadir` INT NOT NULL DEFAULT 0,
  `jsakit` INT NOT NULL DEFAULT 0,
  `jijin` INT NOT NULL DEFAULT 0,
  `jalpa` INT NOT NULL DEFAULT 0,
  `jlambat` INT NOT NULL DEFAULT 0,
  `jdinas` INT NOT NULL DEFAULT 0,
  `jcuti` INT NOT NULL DEFAULT 0,
  `jcutim` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `tahun`, `bulan`, `nik`)
);

-- Loan instalments of an employee (of loan trno): due on tgl, paid by the payroll on dt_byr, or put off (tunda).
CREATE TABLE `trhsppfb` (
  `branch` VARCHAR(10) NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `trno` INT NOT NULL DEFAULT 0,
  `tgl` DATE NOT NULL,
  `jlh_bayar` DECIMAL(15,2) NOT NULL DEFAULT 0,
  `dt_byr` DATE NULL,
  `no_tunda` VARCHAR(30) NOT NULL DEFAULT '',
  `tunda_tgl` DATE NULL,
  PRIMARY KEY (`branch`, `trno`, `tgl`),
  KEY (`branch`, `nik`)
);

DELIMITER //
-- Pay of a period for a branch (or one nik): the attendance of dtfrom..dtto summed into absensi1
-- (rows already there keep the counts the screen just wrote), the period's computed rows replaced by
-- each component's value effective by dtto (times its days for a per-day component), for an employee
-- with JHT ticked the branch's JHT component (2% of the fixed pay, as Hitung THR takes it, that pay in
-- total_gaji_jht), the loan instalments due by dtto deducted and marked paid, and the period flagged
-- as processed.
CREATE PROCEDURE `sp_hitung_gaji`(IN strbra VARCHAR(10), IN strusr VARCHAR(20), IN strgrp VARCHAR(10),
                                  IN strperiode VARCHAR(6), IN strnik VARCHAR(30), IN dtfrom DATE, IN dtto DATE,
                                  IN dtnow DATE, IN intyear INT, IN intmonth INT)
BEGIN
  INSERT IGNORE INTO `absensi1` (`branch`, `tahun`, `bulan`, `nik`, `jhadir`, `jsakit`, `jijin`, `jalpa`, `jlambat`, `jdinas`, `jcuti`, `jcutim`)
  SELECT a.`branch`, intyear, intmonth, a.`nik`, SUM(a.`status` IN ('', 'L', 'D')), SUM(a.`status` = 'S'), SUM(a.`status` = 'I'),
         SUM(a.`status` = 'A'), SUM(a.`status` = 'L'), SUM(a.`status` = 'D'), SUM(a.`status` = 'C'), SUM(a.`status` = 'CM')
  FROM `absensi` a
  WHERE a.`branch` = strbra AND a.`trdate` BETWEEN dtfrom AND dtto AND a.`hr_libur` <> 1 AND (IFNULL(strnik, '') = '' OR a.`nik` = strnik)
  GROUP BY a.`branch`, a.`nik`;

  DELETE FROM `krwn_sal_byr` WHERE `branch` = strbra AND `year` = intyear AND `month` = intmonth AND `tgl_thr` IS NULL
    AND `tambahan` = 0 AND (IFNULL(strnik, '') = '' OR `nik` = strnik);

  INSERT INTO `krwn_sal_byr` (`user_edit`, `grpe`, `branch`, `year`, `month`, `nik`, `cd_kom`, `kom_faktor`, `total`, `hari_bayar`)
  SELECT strusr, strgrp, t.`branch`, intyear, intmonth, t.`nik`, t.`cd_kom`, t.`kom_faktor`, t.`nilai` * IFNULL(t.`hari`, 1), IFNULL(t.`hari`, 0)
  FROM (SELECT n.`branch`, n.`nik`, n.`cd_kom`, n.`kom_faktor`, n.`nilai`,
               CASE n.`hitung_hr_kerja` WHEN '1' THEN IFNULL(b.`jhadir`, 0) WHEN '2' THEN IFNULL(b.`jalpa`, 0)
                 WHEN '3' THEN IFNULL(b.`jhadir` - b.`jlambat`, 0) WHEN '5' THEN IFNULL(b.`jlambat`, 0)
                 WHEN '4' THEN (SELECT COUNT(*) FROM `absensi` h WHERE h.`branch` = n.`branch` AND h.`nik` = n.`nik`
                                AND h.`trdate` BETWEEN dtfrom AND dtto AND h.`hr_libur` = 1 AND IFNULL(h.`jam_msk`, '') <> '')
               END AS `hari`
        FROM `krwn_sal_nilai` n
        JOIN `krwn_sal` k ON k.`branch` = n.`branch` AND k.`nik` = n.`nik`
        LEFT JOIN `absensi1` b ON b.`branch` = n.`branch` AND b.`tahun` = intyear AND b.`bulan` = intmonth AND b.`nik` = n.`nik`
        WHERE n.`branch` = strbra AND (IFNULL(strnik, '') = '' OR n.`nik` = strnik)
          AND n.`dt_efective` = (SELECT MAX(x.`dt_efective`) FROM `krwn_sal_nilai` x WHERE x.`branch` = n.`branch`
                                 AND x.`nik` = n.`nik` AND x.`cd_kom` = n.`cd_kom` AND x.`dt_efective` <= dtto)) t;

  INSERT INTO `krwn_sal_byr` (`user_edit`, `grpe`, `branch`, `year`, `month`, `nik`, `cd_kom`, `kom_faktor`, `total`, `total_gaji_jht`)
  SELECT strusr, strgrp, k.`branch`, intyear, intmonth, k.`nik`, s.`kom_jht`, '-', SUM(n.`nilai`) * 2 / 100, SUM(n.`nilai`)
  FROM `krwn_sal` k
  JOIN `apk_pribadi` p ON p.`branch` = k.`branch` AND p.`nik` = k.`nik` AND p.`jht` = '1'
  JOIN `master_setup` s ON s.`branch` = k.`branch` AND s.`kom_jht` IS NOT NULL
  JOIN `krwn_sal_nilai` n ON n.`branch` = k.`branch` AND n.`nik` = k.`nik` AND n.`kom_faktor` = '+' AND n.`hitung_hr_kerja` = ''
   AND n.`dt_efective` = (SELECT MAX(x.`dt_efective`) FROM `krwn_sal_nilai` x WHERE x.`branch` = n.`branch`
                          AND x.`nik` = n.`nik` AND x.`cd_kom` = n.`cd_kom` AND x.`dt_efective` <= dtto)
  WHERE k.`branch` = strbra AND (IFNULL(strnik, '') = '' OR k.`nik` = strnik)
  GROUP BY k.`branch`, k.`nik`, s.`kom_jht`;

  INSERT INTO `krwn_sal_byr` (`user_edit`, `grpe`, `branch`, `year`, `month`, `nik`, `kom_faktor`, `total`, `keterangan`)
  SELECT strusr, strgrp, p.`branch`, intyear, intmonth, p.`nik`, '-', SUM(p.`jlh_bayar`), 'Cicilan Pinjaman'
  FROM `trhsppfb` p JOIN `krwn_sal` k ON k.`branch` = p.`branch` AND k.`nik` = p.`nik`
  WHERE p.`branch` = strbra AND p.`tgl` <= dtto AND p.`dt_byr` IS NULL AND p.`tunda_tgl` IS NULL AND (IFNULL(strnik, '') = '' OR p.`nik` = strnik)
  GROUP BY p.`branch`, p.`nik`;
  UPDATE `trhsppfb` p JOIN `krwn_sal` k ON k.`branch` = p.`branch` AND k.`nik` = p.`nik` SET p.`dt_byr` = dtnow
  WHERE p.`branch` = strbra AND p.`tgl` <= dtto AND p.`dt_byr` IS NULL AND p.`tunda_tgl` IS NULL AND (IFNULL(strnik, '') = '' OR p.`nik` = strnik);

  IF IFNULL(strnik, '') = '' THEN
    UPDATE `master_periode_salary` SET `tgl_proses_hitung_gaji` = NOW(), `user_proses_hitung_gaji` = strusr
    WHERE `branch` = strbra AND `year` = intyear AND `month` = intmonth;
  END IF;
END //

-- THR (holiday bonus, component 11, which PPh 21 taxes as THR) paid on dtnow in period strperiode
-- (yyyyMM): the fixed monthly pay ('+' components with no per-day count) effective by dtnow, times
-- the months served out of 12 (a full month's pay from 12 months on); employees under a month get
-- none. A rerun of the same date and kind replaces its rows.
CREATE PROCEDURE `sp_hitung_thr`(IN strbra VARCHAR(10), IN strusr VARCHAR(20), IN strgrp VARCHAR(10), IN strnik VARCHAR(30),
                                 IN dtnow DATE, IN strperiode VARCHAR(6), IN strjenisthr VARCHAR(50))
BEGIN
  DELETE FROM `krwn_sal_byr` WHERE `branch` = strbra AND `tgl_thr` = dtnow AND `cd_kom` = 11 AND `tambahan` = 0
    AND `keterangan` = strjenisthr AND (IFNULL(strnik, '') = '' OR `nik` = strnik);
  INSERT INTO `krwn_sal_byr` (`user_edit`, `grpe`, `branch`, `year`, `month`, `nik`, `cd_kom`, `kom_faktor`, `total`, `keterangan`, `tgl_thr`)
  SELECT strusr, strgrp, k.`branch`, LEFT(strperiode, 4), RIGHT(strperiode, 2), k.`nik`, 11, '+',
         ROUND(SUM(n.`nilai`) * LEAST(TIMESTAMPDIFF(MONTH, p.`tgl_mskkrj`, dtnow), 12) / 12), strjenisthr, dtnow
  FROM `krwn_sal` k
  JOIN `apk_pribadi` p ON p.`branch` = k.`branch` AND p.`nik` = k.`nik`
  JOIN `krwn_sal_nilai` n ON n.`branch` = k.`branch` AND n.`nik` = k.`nik` AND n.`kom_faktor` = '+' AND n.`hitung_hr_kerja` = ''
   AND n.`dt_efective` = (SELECT MAX(x.`dt_efective`) FROM `krwn_sal_nilai` x WHERE x.`branch` = n.`branch`
                          AND x.`nik` = n.`nik` AND x.`cd_kom` = n.`cd_kom` AND x.`dt_efective` <= dtnow)
  WHERE k.`branch` = strbra AND (IFNULL(strnik, '') = '' OR k.`nik` = strnik) AND TIMESTAMPDIFF(MONTH, p.`tgl_mskkrj`, dtnow) >= 1
    AND (p.`tgl_klrkrj` IS NULL OR p.`tgl_klrkrj` >= dtnow)
  GROUP BY k.`branch`, k.`nik`, p.`tgl_mskkrj`;
END //
DELIMITER ;

-- Business-trip orders (SPD), leave-of-absence letters (SPITK) and loan requests (SPP) of an
-- employee, numbered per branch; dst '006' once closed.
CREATE TABLE `trhspdfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NULL,
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `cd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_jab` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_bagian` VARCHAR(10) NOT NULL DEFAULT '',
  `to_branch` VARCHAR(10) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dt_from` DATE NULL,
  `dt_to` DATE NULL,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trhspikfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NULL,
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `cd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_jab` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_bagian` VARCHAR(10) NOT NULL DEFAULT '',
  `keperluan` VARCHAR(200) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dt_from` DATETIME NULL,
  `dt_to` DATETIME NULL,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trhsppfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NULL,
  `jenis` VARCHAR(2) NOT NULL DEFAULT '',
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `cd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_jab` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_bagian` VARCHAR(10) NOT NULL DEFAULT '',
  `keperluan` VARCHAR(200) NOT NULL DEFAULT '',
  `jlh_pinjaman` DECIMAL(15,2) NOT NULL DEFAULT 0,
  `dt_byr_tunda` DATE NULL,
  `dt_byr` DATE NULL,
  `cara_byr` VARCHAR(2) NOT NULL DEFAULT '',
  `pembayran` VARCHAR(2) NOT NULL DEFAULT '',
  `Lama_cicil` INT NOT NULL DEFAULT 0,
  `jlh_cicil` DECIMAL(15,2) NOT NULL DEFAULT 0,
  `sisa_cicil` DECIMAL(15,2) NOT NULL DEFAULT 0,
  `lunas` INT NOT NULL DEFAULT 0,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- A loan cut from pay in instalments (jenis 1, cara_byr 3, pembayran 2) keeps them in trhsppfb:
-- Lama_cicil of jlh_cicil, the last with the rest (sisa_cicil), one a month from its first payment
-- date (dt_byr_tunda, "Tgl mulai bayar"). A change replaces those not yet paid; a deleted loan
-- takes them all.
DELIMITER //
CREATE PROCEDURE `sp_spp_cicilan`(IN strbra VARCHAR(10), IN inttrno INT, IN strnik VARCHAR(30), IN dtmulai DATE,
                                  IN intlama INT, IN deccicil DECIMAL(15,2), IN decsisa DECIMAL(15,2))
  INSERT IGNORE INTO `trhsppfb` (`branch`, `trno`, `nik`, `tgl`, `jlh_bayar`)
  SELECT strbra, inttrno, strnik, dtmulai + INTERVAL `seq` MONTH, deccicil + IF(`seq` = intlama - 1, decsisa, 0)
  FROM `seq_0_to_99` WHERE `seq` < intlama //
CREATE TRIGGER `trhsppfa_ai` AFTER INSERT ON `trhsppfa` FOR EACH ROW
  IF NEW.`jenis` = '1' AND NEW.`cara_byr` = '3' AND NEW.`pembayran` = '2' THEN
    CALL `sp_spp_cicilan`(NEW.`branch`, NEW.`trno`, NEW.`nik`, NEW.`dt_byr_tunda`, NEW.`Lama_cicil`, NEW.`jlh_cicil`, NEW.`sisa_cicil`);
  END IF //
CREATE TRIGGER `trhsppfa_au` AFTER UPDATE ON `trhsppfa` FOR EACH ROW
BEGIN
  DELETE FROM `trhsppfb` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno` AND `dt_byr` IS NULL;
  IF NEW.`jenis` = '1' AND NEW.`cara_byr` = '3' AND NEW.`pembayran` = '2' THEN
    CALL `sp_spp_cicilan`(NEW.`branch`, NEW.`trno`, NEW.`nik`, NEW.`dt_byr_tunda`, NEW.`Lama_cicil`, NEW.`jlh_cicil`, NEW.`sisa_cicil`);
  END IF;
END //
CREATE TRIGGER `trhsppfa_ad` AFTER DELETE ON `trhsppfa` FOR EACH ROW
  DELETE FROM `trhsppfb` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno` //
DELIMITER ;

-- Staff requests of a department (SPPK): the header and its lines (line numbered per request).
CREATE TABLE `trhsppkfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NULL,
  `cd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trdsppkfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `cd_jab` VARCHAR(10) NOT NULL DEFAULT '',
  `pangkat` VARCHAR(50) NOT NULL DEFAULT '',
  `cd_pendidikan` VARCHAR(10) NOT NULL DEFAULT '',
  `jlh` INT NOT NULL DEFAULT 0,
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Exit interviews (EI) of an employee: the answers q1..q12.
CREATE TABLE `trhseifa` (
  `branch` VARCHAR(10) NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `type` VARCHAR(2) NOT NULL DEFAULT '',
  `dt_keluar` DATE NULL,
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `atasan` VARCHAR(100) NOT NULL DEFAULT '',
  `q1` VARCHAR(200) NOT NULL DEFAULT '', `q2` VARCHAR(200) NOT NULL DEFAULT '', `q3` VARCHAR(200) NOT NULL DEFAULT '',
  `q4` VARCHAR(200) NOT NULL DEFAULT '', `q5` VARCHAR(200) NOT NULL DEFAULT '', `q6` VARCHAR(200) NOT NULL DEFAULT '',
  `q7` VARCHAR(200) NOT NULL DEFAULT '', `q8` VARCHAR(200) NOT NULL DEFAULT '', `q9` VARCHAR(200) NOT NULL DEFAULT '',
  `q10` VARCHAR(200) NOT NULL DEFAULT '', `q11` VARCHAR(200) NOT NULL DEFAULT '', `q12` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `nik`)
);

-- Warning letters (SP) of an employee: which warning (NoSP), the offence and its dates.
CREATE TABLE `trhspfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NULL,
  `NoSP` VARCHAR(20) NOT NULL DEFAULT '',
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `nama` VARCHAR(100) NOT NULL DEFAULT '',
  `isip` VARCHAR(500) NOT NULL DEFAULT '',
  `brkslm` VARCHAR(2) NOT NULL DEFAULT '',
  `tgl_kesalahan` DATE NULL,
  `tglsp_sblm` DATE NULL,
  `tglmulai` DATE NULL,
  `tglakhir` DATE NULL,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- Staff appraisals (MP) of an employee: attendance of three periods, the marks given and the advice.
CREATE TABLE `trhsmpfa` (
  `branch` VARCHAR(10) NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `dt_nilai` DATE NULL,
  `dt_berhenti` DATE NULL,
  `cd_dep` VARCHAR(200) NOT NULL DEFAULT '',
  `cd_jab` VARCHAR(200) NOT NULL DEFAULT '',
  `cd_bagian` VARCHAR(200) NOT NULL DEFAULT '',
  `rekomendasi` VARCHAR(200) NOT NULL DEFAULT '',
  `gaji` VARCHAR(200) NOT NULL DEFAULT '',
  `fasilitas` VARCHAR(200) NOT NULL DEFAULT '',
  `1Sakit` VARCHAR(200) NOT NULL DEFAULT '',
  `1Ijin` VARCHAR(200) NOT NULL DEFAULT '',
  `1Alpa` VARCHAR(200) NOT NULL DEFAULT '',
  `1Lambat` VARCHAR(200) NOT NULL DEFAULT '',
  `2Sakit` VARCHAR(200) NOT NULL DEFAULT '',
  `2Ijin` VARCHAR(200) NOT NULL DEFAULT '',
  `2Alpa` VARCHAR(200) NOT NULL DEFAULT '',
  `2Lambat` VARCHAR(200) NOT NULL DEFAULT '',
  `3Sakit` VARCHAR(200) NOT NULL DEFAULT '',
  `3Ijin` VARCHAR(200) NOT NULL DEFAULT '',
  `3Alpa` VARCHAR(200) NOT NULL DEFAULT '',
  `3Lambat` VARCHAR(200) NOT NULL DEFAULT '',
  `1A1` VARCHAR(200) NOT NULL DEFAULT '',
  `1A2` VARCHAR(200) NOT NULL DEFAULT '',
  `1A3` VARCHAR(200) NOT NULL DEFAULT '',
  `1A4` VARCHAR(200) NOT NULL DEFAULT '',
  `1A5` VARCHAR(200) NOT NULL DEFAULT '',
  `1A6` VARCHAR(200) NOT NULL DEFAULT '',
  `1A7` VARCHAR(200) NOT NULL DEFAULT '',
  `2A1` VARCHAR(200) NOT NULL DEFAULT '',
  `2A2` VARCHAR(200) NOT NULL DEFAULT '',
  `2A3` VARCHAR(200) NOT NULL DEFAULT '',
  `2A4` VARCHAR(200) NOT NULL DEFAULT '',
  `2A5` VARCHAR(200) NOT NULL DEFAULT '',
  `2A6` VARCHAR(200) NOT NULL DEFAULT '',
  `2A7` VARCHAR(200) NOT NULL DEFAULT '',
  `3A1` VARCHAR(200) NOT NULL DEFAULT '',
  `3A2` VARCHAR(200) NOT NULL DEFAULT '',
  `3A3` VARCHAR(200) NOT NULL DEFAULT '',
  `3A4` VARCHAR(200) NOT NULL DEFAULT '',
  `3A5` VARCHAR(200) NOT NULL DEFAULT '',
  `3A6` VARCHAR(200) NOT NULL DEFAULT '',
  `3A7` VARCHAR(200) NOT NULL DEFAULT '',
  `AP1` VARCHAR(200) NOT NULL DEFAULT '',
  `AP2` VARCHAR(200) NOT NULL DEFAULT '',
  `AP3` VARCHAR(200) NOT NULL DEFAULT '',
  `AP4` VARCHAR(200) NOT NULL DEFAULT '',
  `AP5` VARCHAR(200) NOT NULL DEFAULT '',
  `AP6` VARCHAR(200) NOT NULL DEFAULT '',
  `AP7` VARCHAR(200) NOT NULL DEFAULT '',
  `I_1` VARCHAR(200) NOT NULL DEFAULT '',
  `I_2` VARCHAR(200) NOT NULL DEFAULT '',
  `I_3` VARCHAR(200) NOT NULL DEFAULT '',
  `I_4` VARCHAR(200) NOT NULL DEFAULT '',
  `I_5` VARCHAR(200) NOT NULL DEFAULT '',
  `I_NilTot` VARCHAR(200) NOT NULL DEFAULT '',
  `I_1K` VARCHAR(200) NOT NULL DEFAULT '',
  `I_2K` VARCHAR(200) NOT NULL DEFAULT '',
  `I_3K` VARCHAR(200) NOT NULL DEFAULT '',
  `I_4K` VARCHAR(200) NOT NULL DEFAULT '',
  `I_5K` VARCHAR(200) NOT NULL DEFAULT '',
  `T1` VARCHAR(200) NOT NULL DEFAULT '',
  `T2` VARCHAR(200) NOT NULL DEFAULT '',
  `T3` VARCHAR(200) NOT NULL DEFAULT '',
  `T4` VARCHAR(200) NOT NULL DEFAULT '',
  `T_SASARAN` VARCHAR(200) NOT NULL DEFAULT '',
  `T_1K` VARCHAR(200) NOT NULL DEFAULT '',
  `T_2K` VARCHAR(200) NOT NULL DEFAULT '',
  `T_3K` VARCHAR(200) NOT NULL DEFAULT '',
  `T_4K` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `nik`)
);

-- Staff evaluations (EK) of an employee per evaluation date: targets, marks and recommendations.
CREATE TABLE `trhsekfa` (
  `branch` VARCHAR(10) NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `dt_evaluasi` DATE NOT NULL,
  `dt_mulai` DATE NULL,
  `dt_naik_gaji` DATE NULL,
  `R_dtdiskusi` DATE NULL,
  `type` VARCHAR(200) NOT NULL DEFAULT '',
  `gaji_terakhir` VARCHAR(200) NOT NULL DEFAULT '',
  `penyelia` VARCHAR(200) NOT NULL DEFAULT '',
  `cd_dep` VARCHAR(200) NOT NULL DEFAULT '',
  `cd_jab` VARCHAR(200) NOT NULL DEFAULT '',
  `cd_bagian` VARCHAR(200) NOT NULL DEFAULT '',
  `alasan` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Target1` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Target2` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Target3` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Target4` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Target5` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Real1` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Real2` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Real3` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Real4` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Real5` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Nil1` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Nil2` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Nil3` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Nil4` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_Nil5` VARCHAR(200) NOT NULL DEFAULT '',
  `KS_NilTot` VARCHAR(200) NOT NULL DEFAULT '',
  `KN_Har` VARCHAR(200) NOT NULL DEFAULT '',
  `KN_Mgg` VARCHAR(200) NOT NULL DEFAULT '',
  `KN_Bln` VARCHAR(200) NOT NULL DEFAULT '',
  `KN_HarK` VARCHAR(200) NOT NULL DEFAULT '',
  `KN_MggK` VARCHAR(200) NOT NULL DEFAULT '',
  `KN_BlnK` VARCHAR(200) NOT NULL DEFAULT '',
  `KN_NilTot` VARCHAR(200) NOT NULL DEFAULT '',
  `T_1` VARCHAR(200) NOT NULL DEFAULT '',
  `T_2` VARCHAR(200) NOT NULL DEFAULT '',
  `T_3` VARCHAR(200) NOT NULL DEFAULT '',
  `T_4` VARCHAR(200) NOT NULL DEFAULT '',
  `T_5` VARCHAR(200) NOT NULL DEFAULT '',
  `T_1K` VARCHAR(200) NOT NULL DEFAULT '',
  `T_2K` VARCHAR(200) NOT NULL DEFAULT '',
  `T_3K` VARCHAR(200) NOT NULL DEFAULT '',
  `T_4K` VARCHAR(200) NOT NULL DEFAULT '',
  `T_5K` VARCHAR(200) NOT NULL DEFAULT '',
  `T_NilTot` VARCHAR(200) NOT NULL DEFAULT '',
  `I_1` VARCHAR(200) NOT NULL DEFAULT '',
  `I_2` VARCHAR(200) NOT NULL DEFAULT '',
  `I_3` VARCHAR(200) NOT NULL DEFAULT '',
  `I_4` VARCHAR(200) NOT NULL DEFAULT '',
  `I_1K` VARCHAR(200) NOT NULL DEFAULT '',
  `I_2K` VARCHAR(200) NOT NULL DEFAULT '',
  `I_3K` VARCHAR(200) NOT NULL DEFAULT '',
  `I_4K` VARCHAR(200) NOT NULL DEFAULT '',
  `I_NilTot` VARCHAR(200) NOT NULL DEFAULT '',
  `PS_1` VARCHAR(200) NOT NULL DEFAULT '',
  `PS_2` VARCHAR(200) NOT NULL DEFAULT '',
  `PS_3` VARCHAR(200) NOT NULL DEFAULT '',
  `PS_1K` VARCHAR(200) NOT NULL DEFAULT '',
  `PS_2K` VARCHAR(200) NOT NULL DEFAULT '',
  `PS_3K` VARCHAR(200) NOT NULL DEFAULT '',
  `PS_NilTot` VARCHAR(200) NOT NULL DEFAULT '',
  `PN_1` VARCHAR(200) NOT NULL DEFAULT '',
  `PN_2` VARCHAR(200) NOT NULL DEFAULT '',
  `PN_1K` VARCHAR(200) NOT NULL DEFAULT '',
  `PN_2K` VARCHAR(200) NOT NULL DEFAULT '',
  `PN_NilTot` VARCHAR(200) NOT NULL DEFAULT '',
  `R_Posisi` VARCHAR(200) NOT NULL DEFAULT '',
  `R_promisi_ke` VARCHAR(200) NOT NULL DEFAULT '',
  `R_pindah_ke` VARCHAR(200) NOT NULL DEFAULT '',
  `R_Gaji` VARCHAR(200) NOT NULL DEFAULT '',
  `R_pelatihan` VARCHAR(200) NOT NULL DEFAULT '',
  `R_lain` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `nik`, `dt_evaluasi`)
);
