-- The month closing (FrmClosing), the ledger's account settings (FrmGLRekening) and the POS
-- journal import (FrmTrxImport).
USE `nornemex`;

-- What of a goods receipt or issue line is already used; the closing keeps a document while
-- qty - qty2 is left.
ALTER TABLE `trdsrnfa` ADD COLUMN IF NOT EXISTS `qty2` DECIMAL(18,2) NOT NULL DEFAULT 0 AFTER `qty`;
ALTER TABLE `trdsinfa` ADD COLUMN IF NOT EXISTS `qty2` DECIMAL(18,2) NOT NULL DEFAULT 0 AFTER `qty`;

-- The amount of an electric sale's line, that the POS journal import posts.
ALTER TABLE `trdinvfb` ADD COLUMN IF NOT EXISTS `tagihan` DECIMAL(18,2) NOT NULL DEFAULT 0;

-- What the closing and the serial number screens read and clear: the serial numbers of a
-- product in stock (flag 'N' free, 'Y' taken by a daily sale), the products the stock aging
-- counts, the day's SMS summary, and the electric invoice headers (trdate, from and to number).
CREATE TABLE `master_stock_serial` (
  `branch` VARCHAR(10) NOT NULL,
  `location` VARCHAR(10) NOT NULL DEFAULT '',
  `product` VARCHAR(20) NOT NULL,
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  `sn` VARCHAR(50) NOT NULL,
  `flag` VARCHAR(1) NOT NULL DEFAULT 'N',
  PRIMARY KEY (`branch`, `location`, `product`, `colli`, `sn`)
);

CREATE TABLE `master_stock_aging` (
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `colli` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `product`, `colli`)
);

CREATE TABLE `api_sms_sum` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL DEFAULT '',
  `tanggal` DATE NOT NULL,
  PRIMARY KEY (`line`),
  KEY (`branch`, `tanggal`)
);

-- The incoming SMS, which the closing empties with the outgoing queue.
CREATE TABLE `api_sms_in` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL DEFAULT '',
  `tanggal` DATE NOT NULL,
  `msisdn` VARCHAR(30) NOT NULL DEFAULT '',
  `msg` VARCHAR(500) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`)
);

CREATE TABLE `trhinvfc` (
  `branch` VARCHAR(10) NOT NULL,
  `trno` INT NOT NULL,
  `trdate` DATE NOT NULL,
  `from_MSISDN` VARCHAR(30) NOT NULL DEFAULT '',
  `to_MSISDN` VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `trno`)
);

-- An invoice falls due `top` days after its date: set on every write rather than generated, so
-- that the closing's archive takes the column's value as it takes every other.
CREATE TRIGGER `trhinvfa_bi` BEFORE INSERT ON `trhinvfa` FOR EACH ROW SET NEW.`dt_due_pay` = NEW.`trdate` + INTERVAL NEW.`top` DAY;
CREATE TRIGGER `trhinvfa_bu` BEFORE UPDATE ON `trhinvfa` FOR EACH ROW SET NEW.`dt_due_pay` = NEW.`trdate` + INTERVAL NEW.`top` DAY;

-- The closing flags the sales headers of the month (eop 1) and then removes the lines that carry
-- the flag: a header's flag passes to its lines.
DELIMITER //
CREATE TRIGGER `trhinvfa_au` AFTER UPDATE ON `trhinvfa` FOR EACH ROW
  IF NEW.`eop` = 1 AND OLD.`eop` = 0 THEN
    UPDATE `trdinvfa` SET `eop` = 1 WHERE `branch` = NEW.`branch` AND `trno` = NEW.`trno`;
    UPDATE `trdinvfb` SET `eop` = 1 WHERE `branch` = NEW.`branch` AND `trno` = NEW.`trno`;
    UPDATE `trdinvfc` SET `eop` = 1 WHERE `branch` = NEW.`branch` AND `trno` = NEW.`trno`;
  END IF //
CREATE TRIGGER `trharfa_au` AFTER UPDATE ON `trharfa` FOR EACH ROW
  IF NEW.`eop` = 1 AND OLD.`eop` = 0 THEN
    UPDATE `trdarfa` SET `eop` = 1 WHERE `branch` = NEW.`branch` AND `trno` = NEW.`trno`;
  END IF //
DELIMITER ;

-- The canvassers' sales from the 21st to the end of a month, per salesperson and product, as the
-- opening balance of the next commission period (strperiod, yyyyMM) that FrmHitKomisi adds to
-- that period's own invoices. Run by the month closing; a second run replaces the period's rows.
DELIMITER //
CREATE PROCEDURE `sp_mu_saldo_awal`(IN strbra VARCHAR(10), IN strperiod VARCHAR(6), IN strtgl1 DATE, IN strtgl2 DATE)
BEGIN
  DELETE FROM `mu_saldo_awal` WHERE `branch` = strbra AND `period` = strperiod;
  INSERT INTO `mu_saldo_awal` (`branch`, `period`, `cd_sls`, `product`, `jlh`, `total_sev`)
  SELECT a.`branch`, strperiod, a.`cd_sales`, b.`product`, SUM(b.`qty`), SUM(b.`qty` * b.`price` - b.`disca`)
  FROM `trhinvfa` a JOIN `trdinvfc` b ON a.`branch` = b.`branch` AND a.`trno` = b.`trno`
  WHERE a.`branch` = strbra AND a.`type_sales` = '4' AND a.`type` IN ('002','003','006','009','010','011')
    AND a.`trdate` BETWEEN strtgl1 AND strtgl2
  GROUP BY a.`cd_sales`, b.`product`;
END //
DELIMITER ;

USE `gl`;

-- The ledger accounts of a product in a branch: stock, sales and cost of sales.
CREATE TABLE `product_rekening` (
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `rek_persediaan` VARCHAR(20) NOT NULL DEFAULT '',
  `rek_penjualan` VARCHAR(20) NOT NULL DEFAULT '',
  `rek_hpp` VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `product`)
);

-- The days the journal import has posted, per kind of transaction (INV, APN, WPB, WKB, DPU).
CREATE TABLE `master_closing_harian` LIKE `nornemex`.`master_closing_harian`;
