-- The stock and electric balances that the goods and electric documents move, as the invoice
-- lines do (13_g3.sql): a saved line moves them, an edit undoes the old line and moves the new
-- one, a delete undoes it; a deleted header takes its lines with it. What the month closing
-- removes (eop 1, a header's flag passed to its lines) moves nothing: the carry-forward holds it.
USE `nornemex`;

DELIMITER //
-- Adds a quantity (less when negative) to the stock of a location, product and colli, making the
-- row where there is none.
CREATE PROCEDURE `sp_stock_move`(IN strbranch VARCHAR(10), IN strloc VARCHAR(10), IN strproduct VARCHAR(20),
                                 IN strcolli VARCHAR(10), IN decqty DECIMAL(18,2))
  INSERT INTO `master_stock_detail` (`branch`, `location`, `product`, `colli`, `qty`)
  VALUES (strbranch, strloc, strproduct, strcolli, decqty)
  ON DUPLICATE KEY UPDATE `qty` = `qty` + decqty //

-- Adds an amount (less when negative) to the saldo of an electric number of a kind: '1' TLD,
-- '2' SDe, '3' RS.
CREATE PROCEDURE `sp_sev_move`(IN strbranch VARCHAR(10), IN strkind VARCHAR(1), IN strmsisdn VARCHAR(20),
                               IN decamount DECIMAL(18,2))
BEGIN
  UPDATE `master_sev_tld` SET `saldo` = `saldo` + decamount WHERE strkind = '1' AND `branch` = strbranch AND `msisdn` = strmsisdn;
  UPDATE `master_sev_sd` SET `saldo` = `saldo` + decamount WHERE strkind = '2' AND `branch` = strbranch AND `msisdn` = strmsisdn;
  UPDATE `master_sev_rs` SET `saldo` = `saldo` + decamount WHERE strkind = '3' AND `branch` = strbranch AND `msisdn` = strmsisdn;
END //

-- Adds a quantity (less when negative) to the vouchers a number holds of a product
-- (master_stock_detail1), as an invoice line sells them: from a stock the number has.
CREATE PROCEDURE `sp_stock1_move`(IN strbranch VARCHAR(10), IN strmsisdn VARCHAR(30), IN strproduct VARCHAR(20),
                                  IN decqty DECIMAL(18,2))
  UPDATE `master_stock_detail1` SET `qty` = `qty` + decqty
  WHERE `branch` = strbranch AND `msisdn` = strmsisdn AND `product` = strproduct //

-- A goods-in line: into the stock of its location; against a purchase order (type 001, ref_no
-- the order's number) it counts as delivered on the order's line of the product.
CREATE PROCEDURE `sp_srn_move`(IN strbranch VARCHAR(10), IN inttrno INT, IN strloc VARCHAR(10), IN strproduct VARCHAR(20),
                               IN strcolli VARCHAR(10), IN decqty DECIMAL(18,2))
BEGIN
  CALL `sp_stock_move`(strbranch, strloc, strproduct, strcolli, decqty);
  UPDATE `trdpofa` d JOIN `trhsrnfa` h ON h.`branch` = d.`branch` AND h.`ref_no` = d.`trno`
  SET d.`qty_del` = d.`qty_del` + decqty
  WHERE h.`branch` = strbranch AND h.`trno` = inttrno AND h.`type` = '001' AND d.`product` = strproduct;
END //

-- Electric in: onto the receiving number (`to` its kind); against an electric order (type 001,
-- Refno the order's number) it counts as delivered.
CREATE PROCEDURE `sp_srnsev_move`(IN strbranch VARCHAR(10), IN strtype VARCHAR(3), IN strrefno VARCHAR(30),
                                  IN strto VARCHAR(1), IN strmsisdn VARCHAR(20), IN decqty DECIMAL(18,2))
BEGIN
  CALL `sp_sev_move`(strbranch, strto, strmsisdn, decqty);
  UPDATE `trhposfa` SET `qty_del` = `qty_del` + decqty WHERE strtype = '001' AND `branch` = strbranch AND `trno` = strrefno;
END //

-- Electric transfer: from the sending number to the receiving one, their kinds by the transfer's
-- jenis (1 TLD->SDe, 2 SDe->RSe, 3 SDe->SDe, 4 TLD->SDc, 5 SDe->SDc, 6 SDe->RSc, 7 RSe->RSc).
-- The receiving number is credited as the month closing credits it: jenis 1 to 3 to a number of
-- this branch (branch1, the receiving branch, the transfer's own).
CREATE PROCEDURE `sp_sinsev_move`(IN strbranch VARCHAR(10), IN strjenis VARCHAR(1), IN strbranch1 VARCHAR(10),
                                  IN strfrom VARCHAR(20), IN strto VARCHAR(20), IN decqty DECIMAL(18,2))
BEGIN
  CALL `sp_sev_move`(strbranch, CASE WHEN strjenis IN ('1', '4') THEN '1' WHEN strjenis = '7' THEN '3' ELSE '2' END, strfrom, -decqty);
  IF strbranch1 = strbranch AND strjenis IN ('1', '2', '3') THEN
    CALL `sp_sev_move`(strbranch, IF(strjenis = '2', '3', '2'), strto, decqty);
  END IF;
END //

-- An invoice's electric line (trdinvfb) out of its sending number, the number's kind by the line's
-- topup_type as the invoice screen reads its saldo: 1, 2, 7 TLD; 3, 4, 6, 8 SDe; 5 RS.
CREATE PROCEDURE `sp_invsev_move`(IN strbranch VARCHAR(10), IN strtopup VARCHAR(1), IN strmsisdn VARCHAR(30),
                                  IN decamount DECIMAL(18,2))
  CALL `sp_sev_move`(strbranch, CASE WHEN strtopup IN ('1', '2', '7') THEN '1' WHEN strtopup IN ('3', '4', '6', '8') THEN '2'
                                     WHEN strtopup = '5' THEN '3' ELSE '' END, strmsisdn, decamount) //

CREATE TRIGGER `trdsrnfa_ai` AFTER INSERT ON `trdsrnfa` FOR EACH ROW
  CALL `sp_srn_move`(NEW.`branch`, NEW.`trno`, NEW.`location`, NEW.`product`, NEW.`colli`, NEW.`qty`) //
CREATE TRIGGER `trdsrnfa_au` AFTER UPDATE ON `trdsrnfa` FOR EACH ROW
BEGIN
  CALL `sp_srn_move`(OLD.`branch`, OLD.`trno`, OLD.`location`, OLD.`product`, OLD.`colli`, -OLD.`qty`);
  CALL `sp_srn_move`(NEW.`branch`, NEW.`trno`, NEW.`location`, NEW.`product`, NEW.`colli`, NEW.`qty`);
END //
CREATE TRIGGER `trdsrnfa_ad` AFTER DELETE ON `trdsrnfa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_srn_move`(OLD.`branch`, OLD.`trno`, OLD.`location`, OLD.`product`, OLD.`colli`, -OLD.`qty`);
  END IF //
-- Before the header goes: its lines still find it, and give back what they counted on the order.
CREATE TRIGGER `trhsrnfa_bd` BEFORE DELETE ON `trhsrnfa` FOR EACH ROW
BEGIN
  UPDATE `trdsrnfa` SET `eop` = 1 WHERE OLD.`eop` = 1 AND `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
  DELETE FROM `trdsrnfa` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
END //

CREATE TRIGGER `trdsafa_ai` AFTER INSERT ON `trdsafa` FOR EACH ROW
  CALL `sp_stock_move`(NEW.`branch`, NEW.`location`, NEW.`product`, NEW.`colli`, NEW.`qty`) //
CREATE TRIGGER `trdsafa_au` AFTER UPDATE ON `trdsafa` FOR EACH ROW
BEGIN
  CALL `sp_stock_move`(OLD.`branch`, OLD.`location`, OLD.`product`, OLD.`colli`, -OLD.`qty`);
  CALL `sp_stock_move`(NEW.`branch`, NEW.`location`, NEW.`product`, NEW.`colli`, NEW.`qty`);
END //
CREATE TRIGGER `trdsafa_ad` AFTER DELETE ON `trdsafa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_stock_move`(OLD.`branch`, OLD.`location`, OLD.`product`, OLD.`colli`, -OLD.`qty`);
  END IF //
CREATE TRIGGER `trhsafa_ad` AFTER DELETE ON `trhsafa` FOR EACH ROW
BEGIN
  UPDATE `trdsafa` SET `eop` = 1 WHERE OLD.`eop` = 1 AND `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
  DELETE FROM `trdsafa` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
END //

CREATE TRIGGER `trdsinfa_ai` AFTER INSERT ON `trdsinfa` FOR EACH ROW
  CALL `sp_stock_move`(NEW.`branch`, NEW.`location`, NEW.`product`, NEW.`colli`, -NEW.`qty`) //
CREATE TRIGGER `trdsinfa_au` AFTER UPDATE ON `trdsinfa` FOR EACH ROW
BEGIN
  CALL `sp_stock_move`(OLD.`branch`, OLD.`location`, OLD.`product`, OLD.`colli`, OLD.`qty`);
  CALL `sp_stock_move`(NEW.`branch`, NEW.`location`, NEW.`product`, NEW.`colli`, -NEW.`qty`);
END //
CREATE TRIGGER `trdsinfa_ad` AFTER DELETE ON `trdsinfa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_stock_move`(OLD.`branch`, OLD.`location`, OLD.`product`, OLD.`colli`, OLD.`qty`);
  END IF //
CREATE TRIGGER `trhsinfa_ad` AFTER DELETE ON `trhsinfa` FOR EACH ROW
BEGIN
  UPDATE `trdsinfa` SET `eop` = 1 WHERE OLD.`eop` = 1 AND `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
  DELETE FROM `trdsinfa` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
END //

CREATE TRIGGER `trhsrnefa_ai` AFTER INSERT ON `trhsrnefa` FOR EACH ROW
  CALL `sp_srnsev_move`(NEW.`branch`, NEW.`type`, NEW.`Refno`, NEW.`to`, NEW.`to_MSISDN`, NEW.`Qty`) //
CREATE TRIGGER `trg_trhsrnefa_update` AFTER UPDATE ON `trhsrnefa` FOR EACH ROW
BEGIN
  CALL `sp_srnsev_move`(OLD.`branch`, OLD.`type`, OLD.`Refno`, OLD.`to`, OLD.`to_MSISDN`, -OLD.`Qty`);
  CALL `sp_srnsev_move`(NEW.`branch`, NEW.`type`, NEW.`Refno`, NEW.`to`, NEW.`to_MSISDN`, NEW.`Qty`);
END //
CREATE TRIGGER `trhsrnefa_ad` AFTER DELETE ON `trhsrnefa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_srnsev_move`(OLD.`branch`, OLD.`type`, OLD.`Refno`, OLD.`to`, OLD.`to_MSISDN`, -OLD.`Qty`);
  END IF //

-- Electric commission (WOS): onto the number it is paid to (`to` its kind); what the month
-- closing removes (eop 1) stays.
CREATE TRIGGER `trhsrnefb_ai` AFTER INSERT ON `trhsrnefb` FOR EACH ROW
  CALL `sp_sev_move`(NEW.`branch`, NEW.`to`, NEW.`to_MSISDN`, NEW.`Qty`) //
CREATE TRIGGER `trg_trhsrnefb_update` AFTER UPDATE ON `trhsrnefb` FOR EACH ROW
BEGIN
  CALL `sp_sev_move`(OLD.`branch`, OLD.`to`, OLD.`to_MSISDN`, -OLD.`Qty`);
  CALL `sp_sev_move`(NEW.`branch`, NEW.`to`, NEW.`to_MSISDN`, NEW.`Qty`);
END //
CREATE TRIGGER `trhsrnefb_ad` AFTER DELETE ON `trhsrnefb` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_sev_move`(OLD.`branch`, OLD.`to`, OLD.`to_MSISDN`, -OLD.`Qty`);
  END IF //

CREATE TRIGGER `trhsinefa_ai` AFTER INSERT ON `trhsinefa` FOR EACH ROW
  CALL `sp_sinsev_move`(NEW.`branch`, NEW.`jenis`, NEW.`branch1`, NEW.`from_MSISDN`, NEW.`to_MSISDN`, NEW.`Qty`) //
CREATE TRIGGER `trg_trhsinefa_update` AFTER UPDATE ON `trhsinefa` FOR EACH ROW
BEGIN
  CALL `sp_sinsev_move`(OLD.`branch`, OLD.`jenis`, OLD.`branch1`, OLD.`from_MSISDN`, OLD.`to_MSISDN`, -OLD.`Qty`);
  CALL `sp_sinsev_move`(NEW.`branch`, NEW.`jenis`, NEW.`branch1`, NEW.`from_MSISDN`, NEW.`to_MSISDN`, NEW.`Qty`);
END //
CREATE TRIGGER `trhsinefa_ad` AFTER DELETE ON `trhsinefa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_sinsev_move`(OLD.`branch`, OLD.`jenis`, OLD.`branch1`, OLD.`from_MSISDN`, OLD.`to_MSISDN`, -OLD.`Qty`);
  END IF //
DELIMITER ;
