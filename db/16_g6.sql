-- Group 6 screens: personnel letters and forms (pkei, pksppk, pkak, pkpromosi, pksp, ppmp, ppek),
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

USE `nornemex_personalia`;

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

-- Per-branch personnel settings.
CREATE TABLE `master_setup` (
  `branch` VARCHAR(10) NOT NULL,
  `kd_cbg_personalia` VARCHAR(10) NOT NULL DEFAULT '',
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
  PRIMARY KEY (`branch`, `nik`)
);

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

-- Salary components of a branch.
CREATE TABLE `master_komponen_sal` (
  `branch` VARCHAR(10) NOT NULL,
  `code` INT NOT NULL,
  `Nama` VARCHAR(100) NOT NULL DEFAULT '',
  `faktor` VARCHAR(2) NOT NULL DEFAULT '',
  `hitung_hr_kerja` VARCHAR(2) NOT NULL DEFAULT '',
  `status` VARCHAR(2) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`)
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
