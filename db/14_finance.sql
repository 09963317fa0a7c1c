-- Finance screens: receipts (terima), bank book (bukubank), opening AR (saar), bank deposits
-- (setorbank) and the AR/AP reports. Tables hold the columns the screens' queries use.
USE `nornemex`;

-- Bank accounts of a branch; the code is given by the database.
CREATE TABLE `master_bank` (
  `branch` VARCHAR(10) NOT NULL,
  `code` INT NOT NULL AUTO_INCREMENT,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `norek` VARCHAR(30) NOT NULL DEFAULT '',
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`),
  KEY (`code`)
);

-- The servers (shadow SDs) of a branch.
CREATE TABLE `master_server` (
  `branch` VARCHAR(10) NOT NULL,
  `sd_bayangan` VARCHAR(20) NOT NULL,
  `rs` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `sd_bayangan`)
);

-- Per-branch settings.
CREATE TABLE `master_setup` (
  `branch` VARCHAR(10) NOT NULL,
  `kode_category_supplier_cabang` INT NOT NULL DEFAULT 0,
  `kode_kacab` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_1s` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_1d` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_2s` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_2d` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_3s` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_3d` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_4s` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_4d` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_5s` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_5d` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_6s` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_6d` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_7s` VARCHAR(20) NOT NULL DEFAULT '',
  `opr_7d` VARCHAR(20) NOT NULL DEFAULT '',
  `Max_bobot_DE` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Max_bobot_NE` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Max_Bobot_DM` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Max_Bobot_NM` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Max_bobot_VF` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Max_bobot_NV` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Max_bobot_SP` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Max_bobot_NS` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Max_bobot_Hadir` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `kd_cbg` VARCHAR(10) NOT NULL DEFAULT '',
  `kode_sales` INT NOT NULL DEFAULT 0,
  `kode_tl` INT NOT NULL DEFAULT 0,
  `rs_aktif_ot_min` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `rs_aktif_ao_min` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`)
);

-- Receipts of payments (APN): header and lines.
CREATE TABLE `trharfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `cd_sales` VARCHAR(20) NOT NULL DEFAULT '',
  `cash` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `ebank` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `penerimaan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `date_edit` DATETIME NULL,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- type_cust '1' branch, '2' supplier, '3' customer, '4' salesperson.
CREATE TABLE `trdarfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `noref` VARCHAR(30) NOT NULL DEFAULT '',
  `cash` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `ebank` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pembayaran` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `setoran_bank` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `inv_cons` VARCHAR(10) NOT NULL DEFAULT '',
  `inv_no` INT NOT NULL DEFAULT 0,
  `type_cust` VARCHAR(1) NOT NULL DEFAULT '',
  `cd_cust` VARCHAR(20) NOT NULL DEFAULT '',
  `dt_due_pay` DATE NULL,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  `date_edit` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Payments recorded on an invoice.
CREATE TABLE `trdinvfb` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `topup_type` VARCHAR(1) NOT NULL DEFAULT '',
  `disc_type` VARCHAR(1) NOT NULL DEFAULT '',
  `from_MSISDN` VARCHAR(30) NOT NULL DEFAULT '',
  `to_MSISDN` VARCHAR(30) NOT NULL DEFAULT '',
  `dt_topup` DATE NULL,
  `hour_topup` VARCHAR(10) NOT NULL DEFAULT '',
  `disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disca` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `original_disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `noref` VARCHAR(30) NOT NULL DEFAULT '',
  `bayar` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tagihan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `noref1` VARCHAR(30) NOT NULL DEFAULT '',
  `harga_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Status_topup` VARCHAR(1) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Payments of purchase orders (APB): po_cons the PO's form constant, po_no the PO's trno,
-- po_sup the PO's own number.
CREATE TABLE `trhapfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `po_cons` VARCHAR(10) NOT NULL DEFAULT '',
  `po_no` VARCHAR(30) NOT NULL DEFAULT '',
  `po_sup` VARCHAR(30) NOT NULL DEFAULT '',
  `cd_sup` VARCHAR(20) NOT NULL DEFAULT '',
  `pembayaran` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dt_due_pay` DATE NULL,
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- Bank book (bukubank): the opening (bbq) and closing (ebq) balance of an account per day, the
-- day's header and its lines.
CREATE TABLE `msbbkfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trdate` DATE NOT NULL,
  `norek` VARCHAR(30) NOT NULL,
  `bbq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `ebq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `trdate`, `norek`)
);

CREATE TABLE `trhbbkfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trdate` DATE NOT NULL,
  `norek` VARCHAR(30) NOT NULL,
  `debet` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `credit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trdate`, `norek`)
);

CREATE TABLE `trdbbkfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trdate` DATE NOT NULL,
  `norek` VARCHAR(30) NOT NULL,
  `nourut` VARCHAR(10) NOT NULL DEFAULT '',
  `debet` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `credit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `note` VARCHAR(200) NOT NULL DEFAULT '',
  `tgl_pos` VARCHAR(20) NOT NULL DEFAULT '',
  `noref` VARCHAR(30) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trdate`, `norek`)
);

-- Bank deposits of received cash (APK): header and one line per receipt line deposited.
CREATE TABLE `trhsbkfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `penyetor` VARCHAR(20) NOT NULL DEFAULT '',
  `tgl_setor` DATE NULL,
  `cd_bank` VARCHAR(10) NOT NULL DEFAULT '',
  `no_rek` VARCHAR(30) NOT NULL DEFAULT '',
  `setoran` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trdsbkfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NULL,
  `setoran` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `inv_cons` VARCHAR(10) NOT NULL DEFAULT '',
  `inv_no` INT NOT NULL DEFAULT 0,
  `type_cust` VARCHAR(1) NOT NULL DEFAULT '',
  `cd_cust` VARCHAR(20) NOT NULL DEFAULT '',
  `no_terima` INT NOT NULL DEFAULT 0,
  `noref` VARCHAR(30) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- The form code of the bank deposit screen.
INSERT INTO `master_transaction` (`code`, `name`, `constanta`) VALUES ('APK', 'Setoran Bank', 'APK');

-- The SD (server) API: each salesperson's opening deposit and deposit limit, the deposits made and the top-up
-- orders received by SMS (status 'G' failed, 'P' in progress; m*/h* the counts and values per
-- denomination).
CREATE TABLE `api_sales_ar_limit` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(20) NOT NULL,
  `deposit_bbq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `deposit_limit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `code`)
);

CREATE TABLE `api_sales_deposit` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `tgl` DATE NOT NULL,
  `jenis` VARCHAR(10) NOT NULL DEFAULT '',
  `kd_sls` VARCHAR(20) NOT NULL DEFAULT '',
  `deposit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `sdb_sms` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `tgl` DATE NULL,
  `action` VARCHAR(50) NOT NULL DEFAULT '',
  `jns_byr` VARCHAR(10) NOT NULL DEFAULT '',
  `jam_start` VARCHAR(20) NOT NULL DEFAULT '',
  `jam_end` VARCHAR(20) NOT NULL DEFAULT '',
  `inv_no` INT NOT NULL DEFAULT 0,
  `total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `sd` VARCHAR(20) NOT NULL DEFAULT '',
  `sd_paralel` VARCHAR(20) NOT NULL DEFAULT '',
  `jenis` VARCHAR(10) NOT NULL DEFAULT '',
  `cd_sls` VARCHAR(20) NOT NULL DEFAULT '',
  `nm_sls` VARCHAR(100) NOT NULL DEFAULT '',
  `hp` VARCHAR(30) NOT NULL DEFAULT '',
  `message` VARCHAR(500) NOT NULL DEFAULT '',
  `info` VARCHAR(500) NOT NULL DEFAULT '',
  `cd_cust` VARCHAR(20) NOT NULL DEFAULT '',
  `rs` VARCHAR(30) NOT NULL DEFAULT '',
  `namars` VARCHAR(100) NOT NULL DEFAULT '',
  `cd_wil` VARCHAR(20) NOT NULL DEFAULT '',
  `balas_sales` VARCHAR(500) NOT NULL DEFAULT '',
  `status` VARCHAR(1) NOT NULL DEFAULT '',
  `progress` INT NOT NULL DEFAULT 0,
  `m1` INT NOT NULL DEFAULT 0, `m2` INT NOT NULL DEFAULT 0, `m5` INT NOT NULL DEFAULT 0, `m10` INT NOT NULL DEFAULT 0,
  `m12` INT NOT NULL DEFAULT 0, `m25` INT NOT NULL DEFAULT 0, `m50` INT NOT NULL DEFAULT 0, `m100` INT NOT NULL DEFAULT 0,
  `saldo` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `h1` DECIMAL(18,2) NOT NULL DEFAULT 0, `h2` DECIMAL(18,2) NOT NULL DEFAULT 0, `h5` DECIMAL(18,2) NOT NULL DEFAULT 0, `h10` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `h12` DECIMAL(18,2) NOT NULL DEFAULT 0, `h25` DECIMAL(18,2) NOT NULL DEFAULT 0, `h50` DECIMAL(18,2) NOT NULL DEFAULT 0, `h100` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `discsaldo` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `discrp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `trno`)
);
