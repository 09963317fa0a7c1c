-- Purchasing and stock: tables and procedures read when the stock entry screens open (deposit, goods in/out,
-- electric in/out, Rp. transfer, opening balance, stock opname).
USE `nornemex`;

-- Every branch of the company, one row each (the branches' own rows of master_branch), all active (status 1).
CREATE VIEW `master_branch_all` AS
  SELECT `code`, `name`, `jenis`, `manager`, `addr`, `city`, `zip`, `phone`, `fax`, `website`, `email`,
         `npwp`, `dt_pkp`, `no_pkp`, `dt_born`, `remarks`, `branch1`, 1 AS `status`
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

-- Generates the stock opname sheet of the branch for the date under the next WSO number: one line
-- per product and colli with the stock on record (qty_pos: opening balances plus goods in less
-- goods out up to the date) and its latest cost (hpp_price) on or before the date; strtrno is the
-- sheet's number.
CREATE PROCEDURE `sp_stok_opname`(IN dtdate DATETIME, IN strbranch VARCHAR(10), IN struser VARCHAR(20),
                                  IN strgrpe VARCHAR(10), OUT strtrno VARCHAR(20))
BEGIN
  DECLARE intno INT;
  CALL `sp_run_no`(strbranch, 'WSO', intno);
  INSERT INTO `trhsopfa` (`branch`, `trno`, `trdate`, `user_edit`, `grpe`) VALUES (strbranch, intno, DATE(dtdate), struser, strgrpe);
  INSERT INTO `trdsopfa` (`branch`, `trno`, `product`, `colli`, `hpp_price`, `qty_pos`, `user_edit`, `grpe`)
  SELECT strbranch, intno, s.`product`, s.`colli`,
         IFNULL((SELECT m.`hrg_modal` FROM `master_product_modal_detail` m WHERE m.`branch` = strbranch
                 AND m.`product` = s.`product` AND m.`date` <= DATE(dtdate) ORDER BY m.`date` DESC LIMIT 1), 0),
         SUM(s.`qty`), struser, strgrpe
  FROM (SELECT d.`product`, d.`colli`, d.`qty` FROM `trdsafa` d JOIN `trhsafa` h ON h.`branch` = d.`branch` AND h.`trno` = d.`trno`
        WHERE h.`branch` = strbranch AND h.`trdate` <= DATE(dtdate)
        UNION ALL
        SELECT d.`product`, d.`colli`, d.`qty` FROM `trdsrnfa` d JOIN `trhsrnfa` h ON h.`branch` = d.`branch` AND h.`trno` = d.`trno`
        WHERE h.`branch` = strbranch AND h.`trdate` <= DATE(dtdate)
        UNION ALL
        SELECT d.`product`, d.`colli`, -d.`qty` FROM `trdsinfa` d JOIN `trhsinfa` h ON h.`branch` = d.`branch` AND h.`trno` = d.`trno`
        WHERE h.`branch` = strbranch AND h.`trdate` <= DATE(dtdate)) s
  GROUP BY s.`product`, s.`colli`;
  SET strtrno = intno;
END //
DELIMITER ;

-- Purchase orders (form code POF): header and one line per product. qty_del / qty_issue /
-- qty_receive follow the goods received against the line; pembayaran what was paid of tagihan.
CREATE TABLE `trhpofa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `jenis_po` VARCHAR(1) NOT NULL DEFAULT '1',
  `po_no` VARCHAR(30) NOT NULL DEFAULT '',
  `cd_sup` VARCHAR(20) NOT NULL DEFAULT '',
  `cd_addr` VARCHAR(10) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dt_del` DATE NULL,
  `ppn_type` VARCHAR(1) NOT NULL DEFAULT '',
  `pay_type` VARCHAR(30) NOT NULL DEFAULT '',
  `pay_term` INT NOT NULL DEFAULT 0,
  `dt_due_pay` DATE NULL,
  `disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disca` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tagihan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pembayaran` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trdpofa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disca` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_del` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_issue` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_receive` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Electric (pulsa) purchase orders (form code POS): one amount per order; tagihan the bill,
-- pembayaran what was paid, qty_del what was received.
CREATE TABLE `trhposfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `po_no` VARCHAR(30) NOT NULL DEFAULT '',
  `cd_sup` VARCHAR(20) NOT NULL DEFAULT '',
  `cd_addr` VARCHAR(10) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `ppn_type` VARCHAR(1) NOT NULL DEFAULT '',
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `disca` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tagihan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pembayaran` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_del` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dt_topup` DATE NULL,
  `dt_due_pay` DATE NULL,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- Starter pack deposits (form code in FrmDepositSP): header with jenis '1' (amount per branch,
-- qty) or '2' (need and payment per branch), one line per branch (kd_branch).
CREATE TABLE `trhdpstfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `jenis` VARCHAR(1) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trddpstfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `kd_branch` VARCHAR(10) NOT NULL DEFAULT '',
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `kebutuhan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pembayaran` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Opening stock balances (form code WSA): header and one line per product and location; the
-- serial numbers entered for a line go to trdserfa under the same form code and number.
CREATE TABLE `trhsafa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `po_no` VARCHAR(30) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trdsafa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `location` VARCHAR(10) NOT NULL DEFAULT '',
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dt_born` DATE NULL,
  `dt_berlaku` DATE NULL,
  `dt_aktif` DATE NULL,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Serial numbers (sn) of the stock lines of a transaction (form_code and trno).
CREATE TABLE `trdserfa` (
  `branch` VARCHAR(10) NOT NULL,
  `form_code` VARCHAR(10) NOT NULL,
  `trno` VARCHAR(20) NOT NULL,
  `trdate` DATE NULL,
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `location` VARCHAR(10) NOT NULL DEFAULT '',
  `sn` VARCHAR(50) NOT NULL DEFAULT '',
  `po_no` VARCHAR(30) NOT NULL DEFAULT '',
  `type` VARCHAR(10) NOT NULL DEFAULT '',
  `flag` VARCHAR(1) NOT NULL DEFAULT 'N',
  `sales_area` VARCHAR(10) NOT NULL DEFAULT '',
  `area` VARCHAR(10) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  KEY (`branch`, `form_code`, `trno`)
);

-- srn's online stock recount: a branch's closing stock of a day per product (and the number it
-- is held against), qty and value.
CREATE TABLE `ol_stock` (
  `branch` VARCHAR(10) NOT NULL,
  `tgl` DATE NOT NULL,
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_rp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `msisdn` VARCHAR(20) NOT NULL DEFAULT '',
  KEY (`branch`, `tgl`)
);

-- Rp. transfers out (form code WKR): one amount (rp) per entry of a product (jenis '1') or an
-- electric MSISDN (jenis '2' TLD, '3' SD, '4' RS, with its product produk1); jns_cus '1' not a
-- branch, '2' a branch.
CREATE TABLE `trhsinefb` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `jenis` VARCHAR(1) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `produk` VARCHAR(20) NOT NULL DEFAULT '',
  `produk1` VARCHAR(20) NOT NULL DEFAULT '',
  `rp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jns_cus` VARCHAR(1) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- Goods out (form code WKB): header (jenis_sin '1' goods to a branch, supplier or customer
-- type_to/cd_to; '2' electric from fr_msisdn to to_msisdn) and one line per product.
CREATE TABLE `trhsinfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `jenis_sin` VARCHAR(1) NOT NULL DEFAULT '1',
  `type` VARCHAR(3) NOT NULL DEFAULT '',
  `ref_cons` VARCHAR(10) NOT NULL DEFAULT '',
  `ref_no` VARCHAR(30) NOT NULL DEFAULT '',
  `type_to` VARCHAR(1) NOT NULL DEFAULT '',
  `cd_to` VARCHAR(20) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `fr_msisdn` VARCHAR(20) NOT NULL DEFAULT '',
  `to_msisdn` VARCHAR(20) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE `trdsinfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `location` VARCHAR(10) NOT NULL DEFAULT '',
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `hour_topup` VARCHAR(10) NOT NULL DEFAULT '',
  `Refno` VARCHAR(30) NOT NULL DEFAULT '',
  `line_ref` INT NOT NULL DEFAULT 0,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- Electric (pulsa) in (form code WPS): one amount (Qty) and cost (modal) per entry, from a
-- supplier or branch (cd_from, from/from_MSISDN) to an MSISDN (to '1' TLD, '2' SD, '3' RS).
CREATE TABLE `trhsrnefa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `type` VARCHAR(3) NOT NULL DEFAULT '',
  `Ref_Cons` VARCHAR(10) NOT NULL DEFAULT '',
  `Refno` VARCHAR(30) NOT NULL DEFAULT '',
  `cd_from` VARCHAR(20) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `from` VARCHAR(1) NOT NULL DEFAULT '',
  `from_MSISDN` VARCHAR(20) NOT NULL DEFAULT '',
  `to` VARCHAR(1) NOT NULL DEFAULT '',
  `to_MSISDN` VARCHAR(20) NOT NULL DEFAULT '',
  `dt_topup` DATE NULL,
  `hour_topup` VARCHAR(10) NOT NULL DEFAULT '',
  `Refno1` VARCHAR(30) NOT NULL DEFAULT '',
  `Qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- Electric (pulsa) out (form code WKS): one amount (Qty) and cost (modal) per entry, of a
-- transfer type (jenis '1'..'7') from an MSISDN to an MSISDN of a branch (to_branch, branch1).
CREATE TABLE `trhsinefa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `jenis` VARCHAR(1) NOT NULL DEFAULT '',
  `to_branch` VARCHAR(10) NOT NULL DEFAULT '',
  `branch1` VARCHAR(10) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `from_MSISDN` VARCHAR(20) NOT NULL DEFAULT '',
  `to_MSISDN` VARCHAR(20) NOT NULL DEFAULT '',
  `dt_topup` DATE NULL,
  `hour_topup` VARCHAR(10) NOT NULL DEFAULT '',
  `Refno1` VARCHAR(30) NOT NULL DEFAULT '',
  `Qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);
