-- Ledger and tools screens: daily closing (ClosingD), the price and inter-branch sales checks, and the
-- ledger (GL) masters, entries and reports. Tables hold the columns the screens' queries use.
USE `nornemex`;

-- The days of a branch that are closed (FrmClosingD, jenis_trx ''); the ledger database has a
-- copy of its own for the days the journal import posted (24_closing.sql).
CREATE TABLE `master_closing_harian` (
  `branch` VARCHAR(10) NOT NULL,
  `date` DATE NOT NULL,
  `jenis_trx` VARCHAR(10) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  KEY (`branch`, `date`)
);

-- 1 when the branch's day is closed (FrmClosingD), else 0; ObteNiaTra.F_edit then asks for the
-- head office's authorisation.
DELIMITER //
CREATE PROCEDURE `sp_chk_closing_harian`(IN cbranch VARCHAR(10), IN dtdate DATE, OUT intktm SMALLINT)
BEGIN
  SET intktm = EXISTS (SELECT 1 FROM `master_closing_harian` WHERE `branch` = cbranch AND `date` = dtdate);
END //
DELIMITER ;

USE `gl`;

-- Projects / branches of the ledger: `cab` is the branch the project belongs to.
CREATE TABLE `master_proyek` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `cab` VARCHAR(10) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Banks of the ledger and their account numbers.
CREATE TABLE `master_bank` (
  `bank` VARCHAR(50) NOT NULL,
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `norek` VARCHAR(30) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`bank`)
);

-- Departments of the ledger.
CREATE TABLE `master_department` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Posting accounts (third level of the chart): kd_tbl_rek + kd_rek + sub_kd_rek + code, with the
-- account number `account` and the project it belongs to.
CREATE TABLE `master_rek_sub2` (
  `kd_tbl_rek` VARCHAR(10) NOT NULL,
  `kd_rek` VARCHAR(10) NOT NULL,
  `sub_kd_rek` VARCHAR(10) NOT NULL,
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `account` VARCHAR(20) NOT NULL DEFAULT '',
  `kd_proyek` VARCHAR(10) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`kd_tbl_rek`, `kd_rek`, `sub_kd_rek`, `code`),
  KEY (`account`)
);

-- Opening balances (jenis_sa '1') and budgets ('2') of an account per month of a branch.
CREATE TABLE `trhsafa` (
  `branch` VARCHAR(10) NOT NULL,
  `period` DATE NOT NULL,
  `jenis_sa` VARCHAR(1) NOT NULL DEFAULT '1',
  `norek` VARCHAR(20) NOT NULL,
  `debet` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `kredit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dst` VARCHAR(10) NOT NULL DEFAULT '',
  `date_edit` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `period`, `jenis_sa`, `norek`)
);

-- Ledger periods per branch; status 'O' open, 'C' closed.
CREATE TABLE `master_periode` (
  `branch` VARCHAR(10) NOT NULL,
  `year` INT NOT NULL,
  `month` INT NOT NULL,
  `date_from` DATE NULL,
  `date_to` DATE NULL,
  `status` VARCHAR(1) NOT NULL DEFAULT 'O',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `year`, `month`)
);

-- The status of the branch's ledger period that holds a date; '' when none (F_PeriodGl).
DELIMITER //
CREATE PROCEDURE `sp_periode_status`(IN dtdate DATE, IN strbranch VARCHAR(10), OUT strstatus VARCHAR(1))
BEGIN
  SET strstatus = IFNULL((SELECT `status` FROM `master_periode` WHERE `branch` = strbranch
    AND dtdate BETWEEN `date_from` AND `date_to` LIMIT 1), '');
END //
DELIMITER ;

-- The profit and loss formulas, shared by all branches.
CREATE TABLE `master_setup` (
  `rumus_rlkotor` VARCHAR(500) NOT NULL DEFAULT '',
  `rumus_rlusaha` VARCHAR(500) NOT NULL DEFAULT '',
  `rumus_rlpbersih` VARCHAR(500) NOT NULL DEFAULT ''
);

-- The special accounts of a branch.
CREATE TABLE `master_setup1` (
  `branch` VARCHAR(10) NOT NULL,
  `rek_lr_thn_berjalan` VARCHAR(20) NOT NULL DEFAULT '',
  `rek_lr_thn_ditahan` VARCHAR(20) NOT NULL DEFAULT '',
  `rek_bank` VARCHAR(20) NOT NULL DEFAULT '',
  `rek_ppn_keluaran` VARCHAR(20) NOT NULL DEFAULT '',
  `kode_rek_equitas` VARCHAR(20) NOT NULL DEFAULT '',
  `rek_cash_in_transit` VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`)
);

-- The chart of accounts (FrmGLRekening): groups (`code` is the account's first digit; jenis_rek
-- 'N' balance sheet / 'R' profit and loss, jenis_sal 'D'/'K'), accounts (two digits) and
-- sub-accounts (three digits); master_rek_sub2 holds the posting accounts.
CREATE TABLE `master_tabel_rek` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `jenis_rek` VARCHAR(1) NOT NULL DEFAULT '',
  `jenis_sal` VARCHAR(1) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

CREATE TABLE `master_rek` (
  `kd_tbl_rek` VARCHAR(10) NOT NULL,
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `jenis_sal` VARCHAR(1) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`kd_tbl_rek`, `code`)
);

CREATE TABLE `master_rek_sub` (
  `kd_tbl_rek` VARCHAR(10) NOT NULL,
  `kd_rek` VARCHAR(10) NOT NULL,
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `jenis_sal` VARCHAR(1) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`kd_tbl_rek`, `kd_rek`, `code`)
);

-- General journal vouchers (FrmGLJurnalVch): header and lines.
CREATE TABLE `trhjvfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` VARCHAR(20) NOT NULL,
  `trdate` DATE NULL,
  `jenis_jurnal` VARCHAR(1) NOT NULL DEFAULT '1',
  `no_bukti` VARCHAR(30) NOT NULL DEFAULT '',
  `kd_jurnal` VARCHAR(10) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `debet` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `kredit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  `date_edit` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trdjvfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` VARCHAR(20) NOT NULL,
  `norek` VARCHAR(20) NOT NULL DEFAULT '',
  `kd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `debet` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `kredit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `noref` VARCHAR(30) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  `line` INT NOT NULL DEFAULT 0,
  `date_edit` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  KEY (`branch`, `trno`)
);

-- Bank journals (FrmGLJurnalBank): the header's `norek` is the bank account, `total` its amount.
CREATE TABLE `trhjbfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` VARCHAR(20) NOT NULL,
  `trdate` DATE NULL,
  `jenis_jurnal` VARCHAR(1) NOT NULL DEFAULT '1',
  `no_bukti` VARCHAR(30) NOT NULL DEFAULT '',
  `norek` VARCHAR(20) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `nocek` VARCHAR(30) NOT NULL DEFAULT '',
  `nocek_siapa` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  `date_edit` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trdjbfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` VARCHAR(20) NOT NULL,
  `norek` VARCHAR(20) NOT NULL DEFAULT '',
  `kd_dep` VARCHAR(10) NOT NULL DEFAULT '',
  `jumlah` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `noref` VARCHAR(30) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  `line` INT NOT NULL DEFAULT 0,
  `date_edit` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  KEY (`branch`, `trno`)
);

-- The closed months' balances of the accounts (FrmClosingGL), read as the next opening balances.
CREATE TABLE `saldo_rekening` (
  `branch` VARCHAR(10) NOT NULL,
  `period` DATE NOT NULL,
  `norek` VARCHAR(20) NOT NULL,
  `debet` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `kredit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `date_edit` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  KEY (`branch`, `period`)
);
