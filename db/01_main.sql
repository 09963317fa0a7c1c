-- Main database (Myconfig.xml: the main database, StrdbMain). start.sh creates the database
-- and loads this file first. Tables hold the columns the program's queries use.
USE `nornemex`;

-- Users, groups and rights --------------------------------------------------------------------
-- A user is also a MariaDB account of the same name: the program logs in with it.
CREATE TABLE `master_user` (
  `userid` VARCHAR(20) NOT NULL,
  `name` VARCHAR(50) NOT NULL DEFAULT '',
  `company` VARCHAR(10) NOT NULL DEFAULT '',
  `branch` VARCHAR(10) NOT NULL DEFAULT '',
  `dep` VARCHAR(10) NOT NULL DEFAULT '',
  `group` VARCHAR(10) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`userid`)
);

CREATE TABLE `master_group` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(50) NOT NULL DEFAULT '',
  `fullaccess` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  UNIQUE KEY (`code`)
);

-- One row per screen; screen_key is the key the main window's tools and the screens use.
CREATE TABLE `master_module` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `screen_key` VARCHAR(50) NOT NULL,
  PRIMARY KEY (`code`),
  UNIQUE KEY (`screen_key`)
);

-- The rights are read and compared as numbers (1 = granted).
CREATE TABLE `master_group_access` (
  `group` VARCHAR(10) NOT NULL,
  `module` VARCHAR(10) NOT NULL,
  `create` INT NOT NULL DEFAULT 0,
  `edit` INT NOT NULL DEFAULT 0,
  `delete` INT NOT NULL DEFAULT 0,
  `print` INT NOT NULL DEFAULT 0,
  `preview` INT NOT NULL DEFAULT 0,
  `special` INT NOT NULL DEFAULT 0,
  `Approved` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`group`, `module`)
);

-- The branches a group may work in; `default` = 1 marks its default branch.
CREATE TABLE `master_group_branch` (
  `group` VARCHAR(10) NOT NULL,
  `branch` VARCHAR(10) NOT NULL,
  `default` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`group`, `branch`)
);

-- Company and branches ------------------------------------------------------------------------
CREATE TABLE `master_company` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `nickname` VARCHAR(50) NOT NULL DEFAULT '',
  `addr` VARCHAR(200) NOT NULL DEFAULT '',
  `city` VARCHAR(50) NOT NULL DEFAULT '',
  `zip` VARCHAR(10) NOT NULL DEFAULT '',
  `phone` VARCHAR(50) NOT NULL DEFAULT '',
  `fax` VARCHAR(50) NOT NULL DEFAULT '',
  `website` VARCHAR(100) NOT NULL DEFAULT '',
  `email` VARCHAR(100) NOT NULL DEFAULT '',
  `npwp` VARCHAR(30) NOT NULL DEFAULT '',
  `dt_pkp` DATE NULL,
  `no_pkp` VARCHAR(30) NOT NULL DEFAULT '',
  `dt_born` DATE NULL,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- `branch` is the branch that keeps the row, `code` the branch (or outlet) it describes; a
-- branch's own row has code = branch. jenis '1' marks a branch.
CREATE TABLE `master_branch` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `jenis` VARCHAR(1) NOT NULL DEFAULT '1',
  `manager` VARCHAR(50) NOT NULL DEFAULT '',
  `addr` VARCHAR(200) NOT NULL DEFAULT '',
  `city` VARCHAR(50) NOT NULL DEFAULT '',
  `zip` VARCHAR(10) NOT NULL DEFAULT '',
  `phone` VARCHAR(50) NOT NULL DEFAULT '',
  `fax` VARCHAR(50) NOT NULL DEFAULT '',
  `website` VARCHAR(100) NOT NULL DEFAULT '',
  `email` VARCHAR(100) NOT NULL DEFAULT '',
  `npwp` VARCHAR(30) NOT NULL DEFAULT '',
  `dt_pkp` DATE NULL,
  `no_pkp` VARCHAR(30) NOT NULL DEFAULT '',
  `dt_born` DATE NULL,
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `branch1` VARCHAR(10) NULL,
  `rek_piutang_dagang` VARCHAR(20) NOT NULL DEFAULT '',
  `rek_hutang_dagang` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`)
);

-- Form codes and running numbers --------------------------------------------------------------
-- A form code (INV, POF, ...) and the constant that prefixes its document numbers.
CREATE TABLE `master_transaction` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `constanta` VARCHAR(10) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- The last number given per branch and form code.
CREATE TABLE `master_run_no` (
  `branch` VARCHAR(10) NOT NULL,
  `formcode` VARCHAR(10) NOT NULL,
  `no` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `formcode`)
);

DELIMITER //
-- The constant of a form code; '' when the code has none.
CREATE PROCEDURE `sp_constanta`(IN strformcode VARCHAR(10), OUT strconst VARCHAR(10))
BEGIN
  SET strconst = IFNULL((SELECT `constanta` FROM `master_transaction` WHERE `code` = strformcode LIMIT 1), '');
END //

-- The next number of a form code in a branch: the first call gives 1, each later call one more.
CREATE PROCEDURE `sp_run_no`(IN cbranch VARCHAR(10), IN cformcode VARCHAR(10), OUT intno INT)
BEGIN
  INSERT INTO `master_run_no` (`branch`, `formcode`, `no`) VALUES (cbranch, cformcode, LAST_INSERT_ID(1))
    ON DUPLICATE KEY UPDATE `no` = LAST_INSERT_ID(`no` + 1);
  SET intno = LAST_INSERT_ID();
END //
DELIMITER ;

-- Read by the main window's marquee (stock and SEV balances of the branch) --------------------
CREATE TABLE `master_product` (
  `product` VARCHAR(20) NOT NULL,
  `desc` VARCHAR(100) NOT NULL DEFAULT '',
  `merk` VARCHAR(10) NOT NULL DEFAULT '',
  `jenis` VARCHAR(10) NOT NULL DEFAULT '',
  `status` INT NOT NULL DEFAULT 1,
  `tipe` VARCHAR(10) NOT NULL DEFAULT '',
  `category` VARCHAR(10) NOT NULL DEFAULT '',
  `seri` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`product`)
);

CREATE TABLE `master_stock_detail` (
  `branch` VARCHAR(10) NOT NULL,
  `location` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qop` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qfop` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_rp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_mutasi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_mutasi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `location`, `product`, `colli`)
);

CREATE TABLE `master_sev_tld` (
  `branch` VARCHAR(10) NOT NULL,
  `msisdn` VARCHAR(20) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `saldo` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `addr` VARCHAR(200) NOT NULL DEFAULT '',
  `phone` VARCHAR(50) NOT NULL DEFAULT '',
  `bbq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_rp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `hrg_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `owner` VARCHAR(100) NOT NULL DEFAULT '',
  `city` VARCHAR(50) NOT NULL DEFAULT '',
  `zip` VARCHAR(10) NOT NULL DEFAULT '',
  `fax` VARCHAR(50) NOT NULL DEFAULT '',
  `website` VARCHAR(100) NOT NULL DEFAULT '',
  `email` VARCHAR(100) NOT NULL DEFAULT '',
  `person` VARCHAR(50) NOT NULL DEFAULT '',
  `hp` VARCHAR(50) NOT NULL DEFAULT '',
  `dt_born` DATE NULL,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `msisdn`)
);

CREATE TABLE `master_sev_sd` (
  `branch` VARCHAR(10) NOT NULL,
  `msisdn` VARCHAR(20) NOT NULL,
  `jenis` VARCHAR(1) NOT NULL DEFAULT '1',
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `saldo` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `hrg_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `msisdn_tld` VARCHAR(20) NOT NULL DEFAULT '',
  `addr` VARCHAR(200) NOT NULL DEFAULT '',
  `owner` VARCHAR(100) NOT NULL DEFAULT '',
  `city` VARCHAR(50) NOT NULL DEFAULT '',
  `zip` VARCHAR(10) NOT NULL DEFAULT '',
  `phone` VARCHAR(50) NOT NULL DEFAULT '',
  `fax` VARCHAR(50) NOT NULL DEFAULT '',
  `website` VARCHAR(100) NOT NULL DEFAULT '',
  `email` VARCHAR(100) NOT NULL DEFAULT '',
  `person` VARCHAR(50) NOT NULL DEFAULT '',
  `hp` VARCHAR(50) NOT NULL DEFAULT '',
  `dt_born` DATE NULL,
  `bbq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_rp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `msisdn`)
);

CREATE TABLE `master_sev_rs` (
  `branch` VARCHAR(10) NOT NULL,
  `msisdn` VARCHAR(20) NOT NULL,
  `jenis` VARCHAR(1) NOT NULL DEFAULT '1',
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `saldo` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `hrg_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `msisdn_sd` VARCHAR(20) NOT NULL DEFAULT '',
  `addr` VARCHAR(200) NOT NULL DEFAULT '',
  `owner` VARCHAR(100) NOT NULL DEFAULT '',
  `city` VARCHAR(50) NOT NULL DEFAULT '',
  `zip` VARCHAR(10) NOT NULL DEFAULT '',
  `phone` VARCHAR(50) NOT NULL DEFAULT '',
  `fax` VARCHAR(50) NOT NULL DEFAULT '',
  `website` VARCHAR(100) NOT NULL DEFAULT '',
  `email` VARCHAR(100) NOT NULL DEFAULT '',
  `person` VARCHAR(50) NOT NULL DEFAULT '',
  `hp` VARCHAR(50) NOT NULL DEFAULT '',
  `dt_born` DATE NULL,
  `bbq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_rp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `hrg_jual` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `cd_cust` VARCHAR(20) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `msisdn`)
);

-- Read by the main window's alerts (open receivables, sales below cost) -----------------------
CREATE TABLE `master_customer` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(20) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `person` VARCHAR(50) NOT NULL DEFAULT '',
  `hp` VARCHAR(50) NOT NULL DEFAULT '',
  `fax` VARCHAR(50) NOT NULL DEFAULT '',
  `price_plan` INT NOT NULL DEFAULT 0,
  `rek_piutang_dagang` VARCHAR(20) NOT NULL DEFAULT '',
  `target` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dt_gabung` DATE NULL,
  `sales` VARCHAR(20) NOT NULL DEFAULT '',
  `wilayah` VARCHAR(20) NOT NULL DEFAULT '',
  `category` INT NOT NULL DEFAULT 0,
  `status` INT NOT NULL DEFAULT 1,
  `addr` VARCHAR(200) NOT NULL DEFAULT '',
  `city` VARCHAR(50) NOT NULL DEFAULT '',
  `zip` VARCHAR(10) NOT NULL DEFAULT '',
  `phone` VARCHAR(50) NOT NULL DEFAULT '',
  `owner_name` VARCHAR(100) NOT NULL DEFAULT '',
  `Operator_Id` VARCHAR(30) NOT NULL DEFAULT '',
  `isat_server` VARCHAR(1) NOT NULL DEFAULT '',
  `website` VARCHAR(100) NOT NULL DEFAULT '',
  `email` VARCHAR(100) NOT NULL DEFAULT '',
  `npwp` VARCHAR(30) NOT NULL DEFAULT '',
  `owner_addr` VARCHAR(200) NOT NULL DEFAULT '',
  `owner_city` VARCHAR(50) NOT NULL DEFAULT '',
  `owner_zip` VARCHAR(10) NOT NULL DEFAULT '',
  `owner_phone` VARCHAR(50) NOT NULL DEFAULT '',
  `owner_fax` VARCHAR(50) NOT NULL DEFAULT '',
  `owner_hp` VARCHAR(50) NOT NULL DEFAULT '',
  `owner_sim` VARCHAR(50) NOT NULL DEFAULT '',
  `owner_placeB` VARCHAR(50) NOT NULL DEFAULT '',
  `owner_dateB` DATE NULL,
  `owner_sex` VARCHAR(10) NOT NULL DEFAULT '',
  `owner_religion` VARCHAR(20) NOT NULL DEFAULT '',
  `owner_mother` VARCHAR(100) NOT NULL DEFAULT '',
  `rtrw` VARCHAR(20) NOT NULL DEFAULT '',
  `kecamatan` VARCHAR(50) NOT NULL DEFAULT '',
  `kelurahan` VARCHAR(50) NOT NULL DEFAULT '',
  `jp_hari` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`)
);

CREATE TABLE `master_supplier` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(20) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `addr` VARCHAR(200) NOT NULL DEFAULT '',
  `city` VARCHAR(50) NOT NULL DEFAULT '',
  `zip` VARCHAR(10) NOT NULL DEFAULT '',
  `phone` VARCHAR(50) NOT NULL DEFAULT '',
  `fax` VARCHAR(50) NOT NULL DEFAULT '',
  `website` VARCHAR(100) NOT NULL DEFAULT '',
  `email` VARCHAR(100) NOT NULL DEFAULT '',
  `person` VARCHAR(50) NOT NULL DEFAULT '',
  `bank` VARCHAR(10) NOT NULL DEFAULT '',
  `bank_rek` VARCHAR(30) NOT NULL DEFAULT '',
  `category` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`)
);

CREATE TABLE `master_sales` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(20) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `password` VARCHAR(100) NOT NULL DEFAULT '',
  `addr` VARCHAR(200) NOT NULL DEFAULT '',
  `hp` VARCHAR(50) NOT NULL DEFAULT '',
  `sales_sementara` VARCHAR(20) NOT NULL DEFAULT '',
  `yahoo_messenger` VARCHAR(50) NOT NULL DEFAULT '',
  `prestasi` VARCHAR(50) NOT NULL DEFAULT '',
  `ar` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `rek_deposit` VARCHAR(30) NOT NULL DEFAULT '',
  `dep_unit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `auto_deposit_limit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `status` INT NOT NULL DEFAULT 1,
  `team` VARCHAR(20) NOT NULL DEFAULT '0',
  `level` VARCHAR(20) NOT NULL DEFAULT '',
  `tgl_gabung` DATE NULL,
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `jenis` VARCHAR(20) NOT NULL DEFAULT '',
  `target_bantuan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_insentif` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `phone` VARCHAR(50) NOT NULL DEFAULT '',
  `email` VARCHAR(100) NOT NULL DEFAULT '',
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `tgl_naik_level` DATE NULL,
  `cluster` VARCHAR(20) NOT NULL DEFAULT '',
  `subcluster` VARCHAR(20) NOT NULL DEFAULT '',
  `co` VARCHAR(20) NOT NULL DEFAULT '',
  `area` VARCHAR(20) NOT NULL DEFAULT '',
  `sales_area` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`)
);

-- Invoice header: type_cust '1' branch, '2' supplier, '3' customer.
-- The payment is due top days after the invoice date.
CREATE TABLE `trhinvfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `type` VARCHAR(3) NOT NULL DEFAULT '',
  `type_cust` VARCHAR(1) NOT NULL DEFAULT '',
  `cd_cust` VARCHAR(20) NOT NULL DEFAULT '',
  `cd_sales` VARCHAR(20) NOT NULL DEFAULT '',
  `tagihan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `penerimaan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `no_faktur` VARCHAR(30) NOT NULL DEFAULT '',
  `kd_cbg` VARCHAR(10) NOT NULL DEFAULT '',
  `ref_cons` VARCHAR(10) NOT NULL DEFAULT '',
  `ref_no` INT NOT NULL DEFAULT 0,
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `Remarks1` VARCHAR(200) NOT NULL DEFAULT '',
  `Remarks2` VARCHAR(200) NOT NULL DEFAULT '',
  `type_sales` VARCHAR(1) NOT NULL DEFAULT '',
  `cd_wil` VARCHAR(20) NOT NULL DEFAULT '',
  `top` INT NOT NULL DEFAULT 0,
  `dt_due_pay` DATE NULL,
  `disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disca` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pay_cash` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pay_ebank` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pay_cek` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pay_credit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tagihan_sev` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  `date_edit` TIMESTAMP NOT NULL DEFAULT CURRENT_TIMESTAMP,
  PRIMARY KEY (`branch`, `trno`)
);

-- Invoice goods lines; line_ref is the line of the referenced document.
CREATE TABLE `trdinvfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `location` VARCHAR(10) NOT NULL DEFAULT '',
  `price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disca` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `line_ref` INT NOT NULL DEFAULT 0,
  `original_price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `original_disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user` VARCHAR(20) NOT NULL DEFAULT '',
  `harga_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tagihan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

CREATE TABLE `trdinvfc` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `topup_type` VARCHAR(1) NOT NULL DEFAULT '',
  `from_MSISDN` VARCHAR(30) NOT NULL DEFAULT '',
  `to_MSISDN` VARCHAR(30) NOT NULL DEFAULT '',
  `dt_topup` DATE NULL,
  `hour_topup` VARCHAR(10) NOT NULL DEFAULT '',
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disca` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `original_price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `original_disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `noref` VARCHAR(30) NOT NULL DEFAULT '',
  `Status_topup` VARCHAR(1) NOT NULL DEFAULT '',
  `user` VARCHAR(20) NOT NULL DEFAULT '',
  `harga_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tagihan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Opening receivables (AR) per salesperson.
CREATE TABLE `trharsafa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `cd_sales` VARCHAR(20) NOT NULL DEFAULT '',
  `jenis` VARCHAR(1) NOT NULL DEFAULT '',
  `tagihan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `penerimaan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dt_setoran_bank` DATE NULL,
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);
