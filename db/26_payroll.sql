-- Payroll tax: the extra pay entered for tax (PayrollPajak1), the PPh 21 computed per month and per
-- year (PayrollPajak2), and the seeds the payroll reads: the components whose codes the screens
-- take as fixed, the PTKP of the current year and the PPh 21 brackets.
USE `personalia`;

-- Extra taxable pay of an employee per component and pay period (components 12-17, 25, 28-36).
CREATE TABLE `krwn_sal_byr_pjk` (
  `branch` VARCHAR(10) NOT NULL,
  `year` INT NOT NULL,
  `month` INT NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `cd_kom` INT NOT NULL,
  `kom_faktor` VARCHAR(2) NOT NULL DEFAULT '',
  `total` DECIMAL(15,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `year`, `month`, `cd_kom`, `nik`)
);

-- PPh 21 of a pay period per employee: st the PTKP status; 1 basic pay, 2 allowances, 3 premi,
-- 4 THR, 5 tax allowance, 6 tax on pay, 7 tax on THR, 8 and 9 job costs of pay and THR, 10 PTKP,
-- 11 taxable income (PKP), 12 other income (honorer), 13 tax on it; masa the months (mmmm).
CREATE TABLE `krwn_pjk_byr` (
  `branch` VARCHAR(10) NOT NULL,
  `year` INT NOT NULL,
  `month` INT NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `st` VARCHAR(10) NOT NULL DEFAULT '',
  `1` INT NOT NULL DEFAULT 0, `2` INT NOT NULL DEFAULT 0, `3` INT NOT NULL DEFAULT 0, `4` INT NOT NULL DEFAULT 0,
  `5` INT NOT NULL DEFAULT 0, `6` INT NOT NULL DEFAULT 0, `7` INT NOT NULL DEFAULT 0, `8` INT NOT NULL DEFAULT 0,
  `9` INT NOT NULL DEFAULT 0, `10` INT NOT NULL DEFAULT 0, `11` INT NOT NULL DEFAULT 0, `12` INT NOT NULL DEFAULT 0,
  `13` INT NOT NULL DEFAULT 0,
  `jk` VARCHAR(10) NOT NULL DEFAULT '',
  `marital` VARCHAR(10) NOT NULL DEFAULT '',
  `jab` VARCHAR(100) NOT NULL DEFAULT '',
  `masa` VARCHAR(50) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `year`, `month`, `nik`)
);

-- PPh 21 of a year per employee, summed from its months: the columns of krwn_pjk_byr (12 the
-- other income), masa the months counted and lama how many.
CREATE TABLE `krwn_pjk_byr1` (
  `branch` VARCHAR(10) NOT NULL,
  `year` INT NOT NULL,
  `nik` VARCHAR(30) NOT NULL,
  `st` VARCHAR(10) NOT NULL DEFAULT '',
  `1` INT NOT NULL DEFAULT 0, `2` INT NOT NULL DEFAULT 0, `3` INT NOT NULL DEFAULT 0, `4` INT NOT NULL DEFAULT 0,
  `5` INT NOT NULL DEFAULT 0, `6` INT NOT NULL DEFAULT 0, `7` INT NOT NULL DEFAULT 0, `8` INT NOT NULL DEFAULT 0,
  `9` INT NOT NULL DEFAULT 0, `10` INT NOT NULL DEFAULT 0, `11` INT NOT NULL DEFAULT 0, `12` INT NOT NULL DEFAULT 0,
  `jk` VARCHAR(10) NOT NULL DEFAULT '',
  `marital` VARCHAR(10) NOT NULL DEFAULT '',
  `jab` VARCHAR(100) NOT NULL DEFAULT '',
  `masa` VARCHAR(50) NOT NULL DEFAULT '',
  `lama` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `year`, `nik`)
);

-- The seeded branch's components whose codes the program takes as fixed, named as the screens
-- that use them: basic pay (1, 27) on Hitung Pph 21; allowances (12-16, 28, 29), premi (17) and
-- honorer pay (30-36) on Entri Tambahan Gaji untuk Pajak; commission (23) from Hitung Komisi; THR
-- from Hitung THR (11) and added by hand (25); the compliance penalty to MU (37) and incentive (42)
-- of Hitung Gaji; JHT (43), the employee's share the salary run deducts, named in branch 01's
-- setup row (master_setup.kom_jht) for the JAMSOSTEK print. New components take the codes after them.
INSERT INTO `master_komponen_sal` (`branch`, `code`, `Nama`, `faktor`, `status`) VALUES
  ('01', 1, 'Gaji Pokok', '+', 'A'), ('01', 27, 'Gaji Pokok 2', '+', 'A'),
  ('01', 12, 'Tunjangan 1', '+', 'A'), ('01', 13, 'Tunjangan 2', '+', 'A'), ('01', 14, 'Tunjangan 3', '+', 'A'),
  ('01', 15, 'Tunjangan 4', '+', 'A'), ('01', 16, 'Tunjangan 5', '+', 'A'), ('01', 28, 'Tunjangan 6', '+', 'A'),
  ('01', 29, 'Tunjangan 7', '+', 'A'), ('01', 17, 'Premi', '+', 'A'), ('01', 23, 'Komisi', '+', 'A'), ('01', 11, 'THR', '+', 'A'),
  ('01', 25, 'THR', '+', 'A'), ('01', 30, 'Honorer 1', '+', 'A'), ('01', 31, 'Honorer 2', '+', 'A'),
  ('01', 32, 'Honorer 3', '+', 'A'), ('01', 33, 'Honorer 4', '+', 'A'), ('01', 34, 'Honorer 5', '+', 'A'),
  ('01', 35, 'Honorer 6', '+', 'A'), ('01', 36, 'Honorer 7', '+', 'A'),
  ('01', 37, 'Penalti MU', '-', 'A'), ('01', 42, 'Insentif Compliance', '+', 'A'), ('01', 43, 'JHT', '-', 'A');

-- PTKP of the current year (PMK 101/PMK.010/2016): 54,000,000 for oneself, 4,500,000 more when
-- married (K) and for each of up to three dependants, by the statuses Aplikasi Kerja offers.
INSERT INTO `master_ptkp` (`tahun`, `status`, `sendiri`, `istri`, `tg1`, `tg2`, `tg3`, `total`) VALUES
  (YEAR(CURDATE()), 'TK/0', 54000000, 0, 0, 0, 0, 54000000),
  (YEAR(CURDATE()), 'TK/1', 54000000, 0, 4500000, 0, 0, 58500000),
  (YEAR(CURDATE()), 'TK/2', 54000000, 0, 4500000, 4500000, 0, 63000000),
  (YEAR(CURDATE()), 'TK/3', 54000000, 0, 4500000, 4500000, 4500000, 67500000),
  (YEAR(CURDATE()), 'K/0', 54000000, 4500000, 0, 0, 0, 58500000),
  (YEAR(CURDATE()), 'K/1', 54000000, 4500000, 4500000, 0, 0, 63000000),
  (YEAR(CURDATE()), 'K/2', 54000000, 4500000, 4500000, 4500000, 0, 67500000),
  (YEAR(CURDATE()), 'K/3', 54000000, 4500000, 4500000, 4500000, 4500000, 72000000);

-- PPh 21 brackets of the current year (UU 7/2021, art. 17): 5% to 60,000,000, 15% to 250,000,000,
-- 25% to 500,000,000, 30% above; 20% more without NPWP. The 35% bracket above 5,000,000,000 is
-- left out: the screen takes four brackets and holds income in 32-bit integers.
INSERT INTO `master_pph_iuran` (`tahun`, `batas1`, `batas2`, `iuran_npwp`, `iuran_non_npwp`) VALUES
  (YEAR(CURDATE()), 0, 60000000, 5, 20),
  (YEAR(CURDATE()), 60000000, 250000000, 15, 20),
  (YEAR(CURDATE()), 250000000, 500000000, 25, 20),
  (YEAR(CURDATE()), 500000000, -1, 30, 20);
