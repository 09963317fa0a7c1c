-- Sales, purchase, receivable and stock reports: the tables their screens' Load reads.
USE `nornemex`;

-- Accounting periods per branch; status 'O' open, 'C' closed.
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

-- The status of the branch's period that holds a date ('O' open, 'C' closed); '' when no period
-- holds it. ObteNiaTra.F_Period lets a transaction be saved only in an open period.
DELIMITER //
CREATE PROCEDURE `sp_periode_status`(IN dtdate DATE, IN strbranch VARCHAR(10), OUT strstatus VARCHAR(1))
BEGIN
  SET strstatus = IFNULL((SELECT `status` FROM `master_periode` WHERE `branch` = strbranch
    AND dtdate BETWEEN `date_from` AND `date_to` LIMIT 1), '');
END //
DELIMITER ;

-- Sales teams and their leaders (a master_sales code); a new team gets the next code.
CREATE TABLE `master_sales_team` (
  `branch` VARCHAR(10) NOT NULL,
  `code` INT NOT NULL AUTO_INCREMENT,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `leader` VARCHAR(20) NOT NULL DEFAULT '',
  `dt_born` DATE NULL,
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`),
  KEY (`branch`)
);

-- A sales level (jabatan) and its targets with their weights; the code is given by the database.
CREATE TABLE `master_sales_level` (
  `branch` VARCHAR(10) NOT NULL,
  `code` INT NOT NULL AUTO_INCREMENT,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `target_sev` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_sev_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_sev_nota` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_sev_nota_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_multi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_multi_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_multi_nota` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_multi_nota_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_vch` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_vch_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_vch_nota` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_vch_nota_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_sp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_sp_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_sp_nota` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_sp_nota_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_hadir` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `target_hadir_bobot` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  `target_kuasa_tm_ao` DECIMAL(18,2) NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `code`),
  KEY (`code`)
);

-- Areas (wilayah), grouped into subclusters, clusters and reps.
CREATE TABLE `master_wilayah` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(20) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `code1` VARCHAR(20) NOT NULL DEFAULT '',
  `subcluster` VARCHAR(50) NOT NULL DEFAULT '',
  `remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`)
);

CREATE TABLE `master_wilayah_cluster` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `subcluster` VARCHAR(50) NOT NULL DEFAULT '',
  `cluster` VARCHAR(50) NOT NULL DEFAULT '',
  `reps` VARCHAR(50) NOT NULL DEFAULT '',
  `area` VARCHAR(50) NOT NULL DEFAULT '',
  `sales_area` VARCHAR(50) NOT NULL DEFAULT '',
  `jenis_cluster` VARCHAR(50) NOT NULL DEFAULT '',
  `cmo` VARCHAR(50) NOT NULL DEFAULT '',
  `sales` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`)
);

-- Regions and the branches in each.
CREATE TABLE `master_region` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

CREATE TABLE `master_region_detail` (
  `kd_region` VARCHAR(10) NOT NULL,
  `kd_branch` VARCHAR(10) NOT NULL,
  `bbq_deposit` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`kd_region`, `kd_branch`)
);

-- Product categories and types; a new row gets the next code.
CREATE TABLE `master_product_category` (
  `code` INT NOT NULL AUTO_INCREMENT,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

CREATE TABLE `master_product_tipe` (
  `code` INT NOT NULL AUTO_INCREMENT,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Report tree of products: group 0 rows name a product's heading, group 1 rows list products.
CREATE TABLE `master_product_tree` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `group` INT NOT NULL DEFAULT 0,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`)
);

-- Goods receipts (srn): header and lines, read by the purchase, stock and Isat reports and written
-- by the goods-in screens. IF NOT EXISTS: the goods-in screens' file may hold them too.
CREATE TABLE IF NOT EXISTS `trhsrnfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `jenis_srn` VARCHAR(1) NOT NULL DEFAULT '',
  `jenis_sev` VARCHAR(1) NOT NULL DEFAULT '',
  `msisdn` VARCHAR(20) NOT NULL DEFAULT '',
  `type` VARCHAR(3) NOT NULL DEFAULT '',
  `ref_cons` VARCHAR(10) NOT NULL DEFAULT '',
  `ref_no` VARCHAR(30) NOT NULL DEFAULT '',
  `sjno` VARCHAR(30) NOT NULL DEFAULT '',
  `type_from` VARCHAR(1) NOT NULL DEFAULT '',
  `cd_from` VARCHAR(20) NOT NULL DEFAULT '',
  `location` VARCHAR(10) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `po_no` VARCHAR(30) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE IF NOT EXISTS `trdsrnfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `location` VARCHAR(10) NOT NULL DEFAULT '',
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `price` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `dt_born` DATE NULL,
  `dt_berlaku` DATE NULL,
  `dt_aktif` DATE NULL,
  `hour_topup` VARCHAR(10) NOT NULL DEFAULT '',
  `refno` VARCHAR(30) NOT NULL DEFAULT '',
  `line_ref` INT NOT NULL DEFAULT 0,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);

-- The purchase order lines with their header (trhpofa/trdpofa, written by the PO screen), as the
-- deposit SP purchase report reads them: disch the header's discount, disc the line's.
CREATE VIEW `mspofa` AS
SELECT h.`branch`, h.`trno`, h.`trdate`, h.`ppn_type`, h.`po_no`, h.`disc` AS `disch`,
  d.`line`, d.`product`, d.`qty`, d.`price`, d.`disc`
FROM `trhpofa` h JOIN `trdpofa` d ON d.`branch` = h.`branch` AND d.`trno` = h.`trno`;

-- Daily sales requests (written by the daily sales screen, read by the stock detail report):
-- per line, what the salesperson held (saldo_awal), asked for twice (minta1, minta2), gave back
-- (tarik), sold (jual) and returned at the end (sisa). IF NOT EXISTS: the daily sales screen's
-- file may hold them too.
CREATE TABLE IF NOT EXISTS `trhppjfa` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `type_sales` VARCHAR(1) NOT NULL DEFAULT '',
  `sales` VARCHAR(20) NOT NULL DEFAULT '',
  `Remarks` VARCHAR(200) NOT NULL DEFAULT '',
  `total_jual_sev` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `total_jual_fisik` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_terima_sisa` VARCHAR(20) NOT NULL DEFAULT '',
  `dst` VARCHAR(3) NOT NULL DEFAULT '',
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

CREATE TABLE IF NOT EXISTS `trdppjfa` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `location` VARCHAR(10) NOT NULL DEFAULT '',
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `saldo_awal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `minta1` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `minta2` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `tarik` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jual` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `sisa` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `eop` INT NOT NULL DEFAULT 0,
  `user_edit_sa` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit_tarik` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit_minta1` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit_minta2` VARCHAR(20) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `trno`)
);
