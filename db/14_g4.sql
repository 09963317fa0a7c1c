-- Group 4 screens: receipts (terima), bank book (bukubank), opening AR (saar), bank deposits
-- (setorbank) and the AR/AP reports. Tables hold the columns the screens' queries use.
USE `nornemex`;

-- Bank accounts of a branch.
CREATE TABLE `master_bank` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `norek` VARCHAR(30) NOT NULL DEFAULT '',
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`)
);

-- The servers (shadow SDs) of a branch.
CREATE TABLE `master_server` (
  `branch` VARCHAR(10) NOT NULL,
  `sd_bayangan` VARCHAR(20) NOT NULL,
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
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Payments recorded on an invoice.
CREATE TABLE `trdinvfb` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `bayar` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);
