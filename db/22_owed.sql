-- What is owed: receipt lines (trdarfa) lower what their invoice (trhinvfa) or, for
-- type_cust '4', their opening AR (trharsafa) owes; a payment (trhapfa) lowers what its PO owes
-- (trhposfa when its po_cons is the POS constant, else trhpofa). Edits and deletes undo it (not
-- what the month closing removes, eop 1), and a deleted receipt header takes its lines. Also the
-- invoice lines' amounts, and what the invoice screen's buttons open need: the Excel screens' SD
-- check, the bulk top-up queue and the tax invoices.
USE `nornemex`;

-- An invoice line's amount (tagihan), as the sales reports read it: its quantity times its price
-- less its discount amount, or what an electric line (trdinvfb) pays; worked out when a line is
-- saved without it and whenever the line changes.
DELIMITER //
CREATE TRIGGER `trdinvfa_bi` BEFORE INSERT ON `trdinvfa` FOR EACH ROW
  IF NEW.`tagihan` = 0 THEN SET NEW.`tagihan` = NEW.`qty` * NEW.`price` - NEW.`disca`; END IF //
CREATE TRIGGER `trdinvfa_bu` BEFORE UPDATE ON `trdinvfa` FOR EACH ROW
  SET NEW.`tagihan` = NEW.`qty` * NEW.`price` - NEW.`disca` //
CREATE TRIGGER `trdinvfc_bi` BEFORE INSERT ON `trdinvfc` FOR EACH ROW
  IF NEW.`tagihan` = 0 THEN SET NEW.`tagihan` = NEW.`qty` * NEW.`price` - NEW.`disca`; END IF //
CREATE TRIGGER `trg_trdinvfc_update` BEFORE UPDATE ON `trdinvfc` FOR EACH ROW
  BEGIN SET NEW.`tagihan` = NEW.`qty` * NEW.`price` - NEW.`disca`; CALL `sp_stock1_move`(OLD.`branch`, OLD.`from_MSISDN`, OLD.`product`, OLD.`qty`); CALL `sp_stock1_move`(NEW.`branch`, NEW.`from_MSISDN`, NEW.`product`, -NEW.`qty`); END //
CREATE TRIGGER `trdinvfb_bi` BEFORE INSERT ON `trdinvfb` FOR EACH ROW
  IF NEW.`tagihan` = 0 THEN SET NEW.`tagihan` = NEW.`bayar`; END IF //
CREATE TRIGGER `trg_trdinvfb_update` BEFORE UPDATE ON `trdinvfb` FOR EACH ROW
  BEGIN SET NEW.`tagihan` = NEW.`bayar`; CALL `sp_invsev_move`(OLD.`branch`, OLD.`topup_type`, OLD.`from_MSISDN`, OLD.`Qty`); CALL `sp_invsev_move`(NEW.`branch`, NEW.`topup_type`, NEW.`from_MSISDN`, -NEW.`Qty`); END //

-- The electric lines leave what they sell as the month closing counts it: an electric line
-- (trdinvfb) its amount out of the sending number's saldo, an electric-unit line (trdinvfc) its
-- vouchers out of the sending number's stock of the product. The update triggers above move the
-- difference (one update trigger a table, by the names the SD replacement drops them by); a delete
-- gives it back, but not for a line the closing removes (eop 1).
CREATE TRIGGER `trdinvfb_ai` AFTER INSERT ON `trdinvfb` FOR EACH ROW
  CALL `sp_invsev_move`(NEW.`branch`, NEW.`topup_type`, NEW.`from_MSISDN`, -NEW.`Qty`) //
CREATE TRIGGER `trdinvfb_ad` AFTER DELETE ON `trdinvfb` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_invsev_move`(OLD.`branch`, OLD.`topup_type`, OLD.`from_MSISDN`, OLD.`Qty`);
  END IF //
CREATE TRIGGER `trdinvfc_ai` AFTER INSERT ON `trdinvfc` FOR EACH ROW
  CALL `sp_stock1_move`(NEW.`branch`, NEW.`from_MSISDN`, NEW.`product`, -NEW.`qty`) //
CREATE TRIGGER `trdinvfc_ad` AFTER DELETE ON `trdinvfc` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_stock1_move`(OLD.`branch`, OLD.`from_MSISDN`, OLD.`product`, OLD.`qty`);
  END IF //

CREATE PROCEDURE `sp_owed_ar`(IN cbranch VARCHAR(10), IN ctype VARCHAR(1), IN intno INT, IN decamt DECIMAL(18,2))
BEGIN
  IF ctype = '4' THEN
    UPDATE `trharsafa` SET `penerimaan` = `penerimaan` + decamt WHERE `branch` = cbranch AND `trno` = intno;
  ELSE
    UPDATE `trhinvfa` SET `penerimaan` = `penerimaan` + decamt WHERE `branch` = cbranch AND `trno` = intno;
  END IF;
END //
CREATE TRIGGER `trdarfa_ai` AFTER INSERT ON `trdarfa` FOR EACH ROW
  CALL `sp_owed_ar`(NEW.`branch`, NEW.`type_cust`, NEW.`inv_no`, NEW.`pembayaran`) //
CREATE TRIGGER `trdarfa_au` AFTER UPDATE ON `trdarfa` FOR EACH ROW
BEGIN
  CALL `sp_owed_ar`(OLD.`branch`, OLD.`type_cust`, OLD.`inv_no`, -OLD.`pembayaran`);
  CALL `sp_owed_ar`(NEW.`branch`, NEW.`type_cust`, NEW.`inv_no`, NEW.`pembayaran`);
END //
CREATE TRIGGER `trdarfa_ad` AFTER DELETE ON `trdarfa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_owed_ar`(OLD.`branch`, OLD.`type_cust`, OLD.`inv_no`, -OLD.`pembayaran`);
  END IF //
CREATE TRIGGER `trharfa_ad` AFTER DELETE ON `trharfa` FOR EACH ROW
BEGIN
  UPDATE `trdarfa` SET `eop` = 1 WHERE OLD.`eop` = 1 AND `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
  DELETE FROM `trdarfa` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
END //

CREATE PROCEDURE `sp_owed_ap`(IN cbranch VARCHAR(10), IN ccons VARCHAR(10), IN cpo VARCHAR(30), IN decamt DECIMAL(18,2))
BEGIN
  IF (SELECT `code` FROM `master_transaction` WHERE `constanta` = ccons LIMIT 1) = 'POS' THEN
    UPDATE `trhposfa` SET `pembayaran` = `pembayaran` + decamt WHERE `branch` = cbranch AND `trno` = cpo;
  ELSE
    UPDATE `trhpofa` SET `pembayaran` = `pembayaran` + decamt WHERE `branch` = cbranch AND `trno` = cpo;
  END IF;
END //
CREATE TRIGGER `trhapfa_ai` AFTER INSERT ON `trhapfa` FOR EACH ROW
  CALL `sp_owed_ap`(NEW.`branch`, NEW.`po_cons`, NEW.`po_no`, NEW.`pembayaran`) //
CREATE TRIGGER `trhapfa_au` AFTER UPDATE ON `trhapfa` FOR EACH ROW
BEGIN
  CALL `sp_owed_ap`(OLD.`branch`, OLD.`po_cons`, OLD.`po_no`, -OLD.`pembayaran`);
  CALL `sp_owed_ap`(NEW.`branch`, NEW.`po_cons`, NEW.`po_no`, NEW.`pembayaran`);
END //
CREATE TRIGGER `trhapfa_ad` AFTER DELETE ON `trhapfa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_owed_ap`(OLD.`branch`, OLD.`po_cons`, OLD.`po_no`, -OLD.`pembayaran`);
  END IF //

-- The SD that sends a reseller's (RS) electric: the customer's SD number (master_customer_sev
-- jenis '2', msisdn1 in master_sev_sd) for that RS number (msisdn2). strhasil, when not empty,
-- refuses the RS: its customer is not active. No SD gives an empty str_sd.
CREATE PROCEDURE `sp_api_chk_inv2`(IN strbra VARCHAR(10), IN strphrs VARCHAR(20), OUT strhasil VARCHAR(100), OUT str_sd VARCHAR(20))
BEGIN
  SET strhasil = '', str_sd = '';
  SELECT IF(c.`status` = 1, '', 'RS tidak aktif'), a.`msisdn1` INTO strhasil, str_sd
  FROM `master_customer_sev` a
  JOIN `master_sev_sd` b ON b.`branch` = a.`branch` AND b.`msisdn` = a.`msisdn1`
  JOIN `master_customer` c ON c.`branch` = a.`branch` AND c.`code` = a.`cd_cust`
  WHERE a.`branch` = strbra AND a.`msisdn2` = strphrs AND a.`jenis` = '2'
  ORDER BY c.`status` = 1 DESC LIMIT 1;
END //
DELIMITER ;

-- Bulk top-up messages queued for a canvasser's phone (the invoice screen's Bulk Topup).
CREATE TABLE `api_bulk` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `nohp` VARCHAR(30) NOT NULL DEFAULT '',
  `msg` VARCHAR(500) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`id`)
);

-- The month's tax invoices (faktur pajak) that the invoice screen's Print Faktur Pajak generates:
-- one per customer (pbkp_name its type_cust, pbkp_addr its code), numbered noseri, signed by ttd.
CREATE TABLE `trhfakfa` (
  `branch` VARCHAR(10) NOT NULL,
  `noseri` VARCHAR(30) NOT NULL,
  `trno` INT NOT NULL DEFAULT 0,
  `tgl_ttd` VARCHAR(100) NOT NULL DEFAULT '',
  `ttd` VARCHAR(100) NOT NULL DEFAULT '',
  `pkp_name` VARCHAR(100) NOT NULL DEFAULT '',
  `pkp_addr` VARCHAR(200) NOT NULL DEFAULT '',
  `pkp_city` VARCHAR(50) NOT NULL DEFAULT '',
  `pkp_npwp` VARCHAR(30) NOT NULL DEFAULT '',
  `pbkp_name` VARCHAR(100) NOT NULL DEFAULT '',
  `pbkp_addr` VARCHAR(200) NOT NULL DEFAULT '',
  `pbkp_npwp` VARCHAR(30) NULL,
  `pay_sp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pay_fsk` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pay_sev` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `pay_total` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `noseri`)
);
