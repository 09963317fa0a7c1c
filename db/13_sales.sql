-- Sales (invoice, incentive, commission and daily sales screens): the tables their
-- screens' Load reads.
USE `nornemex`;

-- The SEV numbers (msisdn2) of a customer, each under the SD it stands under (msisdn1).
CREATE TABLE `master_customer_sev` (
  `branch` VARCHAR(10) NOT NULL,
  `cd_cust` VARCHAR(20) NOT NULL,
  `msisdn2` VARCHAR(20) NOT NULL,
  `jenis` VARCHAR(1) NOT NULL DEFAULT '',
  `msisdn1` VARCHAR(20) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `cd_cust`, `msisdn2`, `msisdn1`)
);

-- Incentive per product for sales and team leader.
CREATE TABLE `master_product_insentif` (
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `sales_insentif` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tl_insentif` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `product`)
);

-- Target lines (1 to 9) and their points.
CREATE TABLE `master_target` (
  `branch` VARCHAR(10) NOT NULL,
  `line` INT NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `sales_point` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tl_point` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `line`)
);

-- Point ranges (point1 to point2) and the final point they give.
CREATE TABLE `master_target_final` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `point1` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point2` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `fin_point` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`line`),
  KEY (`branch`)
);

-- Operational cost per time band (jam1 to jam2).
CREATE TABLE `mu_operational` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `jam1` VARCHAR(8) NOT NULL DEFAULT '',
  `jam2` VARCHAR(8) NOT NULL DEFAULT '',
  `nilai` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`)
);

-- Commission settings of a branch.
CREATE TABLE `mu_setup` (
  `branch` VARCHAR(10) NOT NULL,
  `prestasi_perunggu` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `prestasi_perak` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `prestasi_emas` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `prestasi_platinum` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `RS_Min_bon` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `RS_Min_total_trx` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`)
);

-- Commission target lines with their weight and the bronze/silver/gold/platinum levels.
CREATE TABLE `mu_target` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `perunggu` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `perak` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `emas` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `platinum` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`line`),
  KEY (`branch`)
);

-- Commission per product.
CREATE TABLE `mu_product_komisi` (
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `komisi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `product`)
);

-- Product groups (name) of the daily sales screen and the products in each.
CREATE TABLE `trdppjfb` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`)
);

-- A value per salesperson and day: KTM results (trhktmfa) and post mart results (trhposmfa).
CREATE TABLE `trhktmfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trdate` DATE NOT NULL,
  `cd_sales` VARCHAR(20) NOT NULL,
  `nilai` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trdate`, `cd_sales`)
);

CREATE TABLE `trhposmfa` LIKE `trhktmfa`;

-- Selling price tiers of a product: a quantity from jumlah1 to jumlah2 sells at hrg_jual
-- (ObteNiaTra.F_Harga "fisik", tried in line order).
CREATE TABLE `master_product_price` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `jumlah1` INT NOT NULL DEFAULT 0,
  `jumlah2` INT NOT NULL DEFAULT 0,
  `hrg_jual` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `product`)
);

-- Electric (pulsa) commissions (form code WOS): an amount (Qty) and cost (modal) from a supplier
-- (cd_from) to an MSISDN (to '1' TLD, '2' SD, '3' RS); upd_sa '1' when the balance was updated.
CREATE TABLE `trhsrnefb` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `cd_from` VARCHAR(20) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `to` VARCHAR(1) NOT NULL DEFAULT '',
  `to_MSISDN` VARCHAR(20) NOT NULL DEFAULT '',
  `dt_topup` DATE NULL,
  `hour_topup` VARCHAR(10) NOT NULL DEFAULT '',
  `Qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `upd_sa` VARCHAR(1) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- The goods an invoice sells leave the stock of their location and colli; a deleted invoice
-- (its header) takes its lines with it and gives their stock back. Not the goods of an invoice on
-- a goods issue (types 007 to 011 and 013, ref_no the issue's number): they left the stock on the
-- issue (trdsinfa). A line the month closing removes (eop 1) gives nothing back.
DELIMITER //
CREATE PROCEDURE `sp_inv_move`(IN strbranch VARCHAR(10), IN inttrno INT, IN strloc VARCHAR(10), IN strproduct VARCHAR(20),
                               IN strcolli VARCHAR(10), IN decqty DECIMAL(18,2))
  UPDATE `master_stock_detail` SET `qty` = `qty` + decqty
  WHERE `branch` = strbranch AND `location` = strloc AND `product` = strproduct AND `colli` = strcolli
    AND NOT EXISTS (SELECT 1 FROM `trhinvfa` h WHERE h.`branch` = strbranch AND h.`trno` = inttrno
                    AND h.`type` IN ('007', '008', '009', '010', '011', '013') AND h.`ref_no` > 0) //
CREATE TRIGGER `trdinvfa_ai` AFTER INSERT ON `trdinvfa` FOR EACH ROW
  CALL `sp_inv_move`(NEW.`branch`, NEW.`trno`, NEW.`location`, NEW.`product`, NEW.`colli`, -NEW.`qty`) //
CREATE TRIGGER `trdinvfa_au` AFTER UPDATE ON `trdinvfa` FOR EACH ROW
BEGIN
  CALL `sp_inv_move`(OLD.`branch`, OLD.`trno`, OLD.`location`, OLD.`product`, OLD.`colli`, OLD.`qty`);
  CALL `sp_inv_move`(NEW.`branch`, NEW.`trno`, NEW.`location`, NEW.`product`, NEW.`colli`, -NEW.`qty`);
END //
CREATE TRIGGER `trdinvfa_ad` AFTER DELETE ON `trdinvfa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_inv_move`(OLD.`branch`, OLD.`trno`, OLD.`location`, OLD.`product`, OLD.`colli`, OLD.`qty`);
  END IF //
-- Before the header goes: its lines still find its type. Its electric lines (trdinvfb, trdinvfc)
-- go with it and give back what they took (21_stock.sql, 22_owed.sql).
CREATE TRIGGER `trhinvfa_bd` BEFORE DELETE ON `trhinvfa` FOR EACH ROW
BEGIN
  DELETE FROM `trdinvfa` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
  DELETE FROM `trdinvfb` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
  DELETE FROM `trdinvfc` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
END //
DELIMITER ;

-- Daily visit, sell and survey counts of a salesperson (the commission calculation's Sis).
CREATE TABLE `mu_sis` (
  `branch` VARCHAR(10) NOT NULL,
  `trdate` DATE NOT NULL,
  `cd_sls` VARCHAR(20) NOT NULL,
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `visit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `crc` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `sell` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `survey` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dst` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trdate`, `cd_sls`)
);

-- Opening quantities and SEV per salesperson and product of a commission period (yyyyMM).
CREATE TABLE `mu_saldo_awal` (
  `branch` VARCHAR(10) NOT NULL,
  `period` VARCHAR(6) NOT NULL,
  `cd_sls` VARCHAR(20) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `jlh` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `total_sev` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `period`, `cd_sls`, `product`)
);

-- The saved commission of a period (yyyyMM): per salesperson, per product, per attendance day.
CREATE TABLE `mu_hit_komisi` (
  `branch` VARCHAR(10) NOT NULL,
  `periode` VARCHAR(6) NOT NULL,
  `cd_sls` VARCHAR(20) NOT NULL,
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `hari` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `total_sev` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `sis` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `komisi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bantuan_persen` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `insentif_persen` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `transport` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bensin` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pulsa` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_bantuan` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_insentif` DECIMAL(18,2) NOT NULL DEFAULT 0,
  KEY (`branch`, `periode`)
);
CREATE TABLE `mu_hit_komisi_det` (
  `branch` VARCHAR(10) NOT NULL,
  `periode` VARCHAR(6) NOT NULL,
  `cd_sls` VARCHAR(20) NOT NULL,
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `jlh` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  KEY (`branch`, `periode`)
);
CREATE TABLE `mu_hit_komisi_det1` (
  `branch` VARCHAR(10) NOT NULL,
  `periode` VARCHAR(6) NOT NULL,
  `tgl` DATE NULL,
  `jam` VARCHAR(8) NOT NULL DEFAULT '',
  `nik` VARCHAR(30) NOT NULL DEFAULT '',
  `bo` DECIMAL(18,2) NULL,
  KEY (`branch`, `periode`)
);

-- The saved sales incentive of a week (yyyyMM and week of month): its header, the points and
-- pay per salesperson (a), the incentive per product sold (b) and the counts behind the points (c).
CREATE TABLE `trhinsfa` (
  `branch` VARCHAR(10) NOT NULL,
  `week` INT NOT NULL,
  `trdate1` DATE NULL,
  `trdate2` DATE NULL,
  `total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `week`)
);
CREATE TABLE `trdinsfa` (
  `branch` VARCHAR(10) NOT NULL,
  `week` INT NOT NULL,
  `sales` VARCHAR(100) NOT NULL DEFAULT '',
  `insentif_bayar` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `insentif_jual` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_final` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_1` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_2` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_3` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_4` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_5` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_6` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_7` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_8` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `point_9` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  KEY (`branch`, `week`)
);
CREATE TABLE `trdinsfb` (
  `branch` VARCHAR(10) NOT NULL,
  `week` INT NOT NULL,
  `sales` VARCHAR(100) NOT NULL DEFAULT '',
  `product` VARCHAR(100) NOT NULL DEFAULT '',
  `insentif` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jual` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tl` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  KEY (`branch`, `week`)
);
CREATE TABLE `trdinsfc` (
  `branch` VARCHAR(10) NOT NULL,
  `week` INT NOT NULL,
  `sales` VARCHAR(100) NOT NULL DEFAULT '',
  `jrs_ot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jkm_ot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `to_ot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jrs_ao` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jkm_ao` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `to_ao` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tokm_ao` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jo_sp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jo_vf` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jpos` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jpro` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jhdr` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jhari` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  KEY (`branch`, `week`)
);

-- The saved achievement (prestasi) of a pay period (yyyyMM) per salesperson: the points b1..b8
-- of the target lines, their total, the old and new level and the values t1..t8 behind them.
CREATE TABLE `mu_hit_prestasi` (
  `branch` VARCHAR(10) NOT NULL,
  `periode` VARCHAR(6) NOT NULL,
  `cd_sls` VARCHAR(20) NOT NULL,
  `b1` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `b2` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `b3` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `b4` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `b5` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `b6` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `b7` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `b8` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `prestasi_lama` VARCHAR(50) NOT NULL DEFAULT '',
  `prestasi_baru` VARCHAR(50) NOT NULL DEFAULT '',
  `t1` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `t2` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `t3` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `t4` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `t5` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `t6` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `t7` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `t8` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `periode`, `cd_sls`)
);

USE `personalia`;

-- Pay periods of a branch.
CREATE TABLE `master_periode_salary` (
  `branch` VARCHAR(10) NOT NULL,
  `year` INT NOT NULL,
  `month` INT NOT NULL,
  `date_from` DATE NULL,
  `date_to` DATE NULL,
  `tgl_hitung_gaji` DATE NULL,
  `tgl_proses_hitung_gaji` DATETIME NULL,
  `user_proses_hitung_gaji` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `year`, `month`)
);
