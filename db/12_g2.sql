-- Group 2: tables and procedures read when the stock entry screens open (deposit, goods in/out,
-- electric in/out, Rp. transfer, opening balance, stock opname).
USE `nornemex`;

-- Every branch of the company, one row each (the branches' own rows of master_branch).
CREATE VIEW `master_branch_all` AS
  SELECT `code`, `name`, `jenis`, `manager`, `addr`, `city`, `zip`, `phone`, `fax`, `website`, `email`,
         `npwp`, `dt_pkp`, `no_pkp`, `dt_born`, `remarks`, `branch1`
  FROM `master_branch` WHERE `code` = `branch`;

-- The transaction types a form code offers (form_code WPB, WKB, WPS, WKS, ...).
CREATE TABLE `master_transaction_tipe` (
  `form_code` VARCHAR(10) NOT NULL,
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`form_code`, `code`)
);

-- Storage locations of a branch.
CREATE TABLE `master_location` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`)
);

-- Cost price of a product from a date on.
CREATE TABLE `master_product_modal_detail` (
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `date` DATE NOT NULL,
  `hrg_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `product`, `date`)
);

-- Stock opname sheets (form code WSO): header and one line per product and colli. qty_pos is the
-- stock on record, the other qty_ columns the counts per place; eop = 1 once closing took it.
CREATE TABLE `trhsopfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trdsopfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `hpp_price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_pos` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_wh` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_sales` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_outlet` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_jual` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_pameran` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_lain` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_selisih` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty2` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

DELIMITER //
-- '1' when a stock opname sheet may be generated for the branch on the date (it has none of that
-- date yet), else '0'.
CREATE PROCEDURE `sp_stok_opname_check`(IN strbranch VARCHAR(10), IN dtdate DATETIME, OUT stropname VARCHAR(1))
BEGIN
  SET stropname = IF(EXISTS(SELECT 1 FROM `trhsopfa` WHERE `branch` = strbranch AND `trdate` = DATE(dtdate)), '0', '1');
END //
DELIMITER ;
