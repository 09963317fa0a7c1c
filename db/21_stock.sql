-- The stock and electric balances that the goods and electric documents move, as the invoice
-- lines do (13_sales.sql): a saved line moves them, an edit undoes the old line and moves the new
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
-- (master_stock_detail1), making the row where there is none.
CREATE PROCEDURE `sp_stock1_move`(IN strbranch VARCHAR(10), IN strmsisdn VARCHAR(30), IN strproduct VARCHAR(20),
                                  IN decqty DECIMAL(18,2))
  INSERT INTO `master_stock_detail1` (`branch`, `msisdn`, `product`, `qty`)
  VALUES (strbranch, strmsisdn, strproduct, decqty)
  ON DUPLICATE KEY UPDATE `qty` = `qty` + decqty //

-- A goods-in line: into the stock of its location; against a purchase order (type 001, ref_no
-- the order's number) it counts as delivered on the order's line of the product.
-- Electric Unit (jenis_srn 2) goes onto the vouchers of the header's number instead.
CREATE PROCEDURE `sp_srn_move`(IN strbranch VARCHAR(10), IN inttrno INT, IN strloc VARCHAR(10), IN strproduct VARCHAR(20),
                               IN strcolli VARCHAR(10), IN decqty DECIMAL(18,2))
BEGIN
  DECLARE strjenis VARCHAR(1);
  DECLARE strmsisdn VARCHAR(20);
  SELECT `jenis_srn`, `msisdn` INTO strjenis, strmsisdn FROM `trhsrnfa` WHERE `branch` = strbranch AND `trno` = inttrno;
  CALL `sp_srn_stock`(strbranch, strjenis, strmsisdn, strloc, strproduct, strcolli, decqty);
  UPDATE `trdpofa` d JOIN `trhsrnfa` h ON h.`branch` = d.`branch` AND h.`ref_no` = d.`trno`
  SET d.`qty_del` = d.`qty_del` + decqty
  WHERE h.`branch` = strbranch AND h.`trno` = inttrno AND h.`type` = '001' AND d.`product` = strproduct;
END //

-- A goods or voucher quantity (less when negative) where a document of this jenis puts it: jenis
-- 2 (Electric Unit) onto the vouchers of its number, as the month closing counts them, else into
-- the stock of the line's location.
CREATE PROCEDURE `sp_srn_stock`(IN strbranch VARCHAR(10), IN strjenis VARCHAR(1), IN strmsisdn VARCHAR(20), IN strloc VARCHAR(10),
                                IN strproduct VARCHAR(20), IN strcolli VARCHAR(10), IN decqty DECIMAL(18,2))
  IF strjenis = '2' THEN
    CALL `sp_stock1_move`(strbranch, strmsisdn, strproduct, decqty);
  ELSE
    CALL `sp_stock_move`(strbranch, strloc, strproduct, strcolli, decqty);
  END IF //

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
-- A header's number (or jenis) changed: its lines' stock moves with it. The body stays on one line,
-- as msev's SD replacement saves and re-creates this table's UPDATE trigger line by line.
CREATE PROCEDURE `sp_srn_header_move`(IN strbranch VARCHAR(10), IN inttrno INT, IN strjenis0 VARCHAR(1), IN strmsisdn0 VARCHAR(20),
                                      IN strjenis1 VARCHAR(1), IN strmsisdn1 VARCHAR(20))
  IF (strjenis0, strmsisdn0) <> (strjenis1, strmsisdn1) THEN
    FOR l IN (SELECT `location`, `product`, `colli`, `qty` FROM `trdsrnfa` WHERE `branch` = strbranch AND `trno` = inttrno) DO
      CALL `sp_srn_stock`(strbranch, strjenis0, strmsisdn0, l.`location`, l.`product`, l.`colli`, -l.`qty`);
      CALL `sp_srn_stock`(strbranch, strjenis1, strmsisdn1, l.`location`, l.`product`, l.`colli`, l.`qty`);
    END FOR;
  END IF //
CREATE TRIGGER `trg_trhsrnfa_update` AFTER UPDATE ON `trhsrnfa` FOR EACH ROW
  CALL `sp_srn_header_move`(OLD.`branch`, OLD.`trno`, OLD.`jenis_srn`, OLD.`msisdn`, NEW.`jenis_srn`, NEW.`msisdn`) //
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

-- A goods-out line: out of the stock of its location; number to number (jenis_sin 2) out of the
-- sending number's vouchers and, where the month closing credits it (to a branch, this one, types
-- 001-003), onto the receiving number's.
CREATE PROCEDURE `sp_sin_stock`(IN strbranch VARCHAR(10), IN strjenis VARCHAR(1), IN strtype VARCHAR(3), IN strtypeto VARCHAR(1),
                                IN strcdto VARCHAR(20), IN strfrom VARCHAR(20), IN strto VARCHAR(20), IN strloc VARCHAR(10),
                                IN strproduct VARCHAR(20), IN strcolli VARCHAR(10), IN decqty DECIMAL(18,2))
  IF strjenis = '2' THEN
    CALL `sp_stock1_move`(strbranch, strfrom, strproduct, -decqty);
    IF strtypeto = '1' AND strcdto = strbranch AND strtype IN ('001', '002', '003') THEN
      CALL `sp_stock1_move`(strbranch, strto, strproduct, decqty);
    END IF;
  ELSE
    CALL `sp_stock_move`(strbranch, strloc, strproduct, strcolli, -decqty);
  END IF //
CREATE PROCEDURE `sp_sin_move`(IN strbranch VARCHAR(10), IN inttrno INT, IN strloc VARCHAR(10), IN strproduct VARCHAR(20),
                               IN strcolli VARCHAR(10), IN decqty DECIMAL(18,2))
BEGIN
  DECLARE strjenis, strtypeto VARCHAR(1);
  DECLARE strtype VARCHAR(3);
  DECLARE strcdto, strfrom, strto VARCHAR(20);
  SELECT `jenis_sin`, `type`, `type_to`, `cd_to`, `fr_msisdn`, `to_msisdn` INTO strjenis, strtype, strtypeto, strcdto, strfrom, strto
  FROM `trhsinfa` WHERE `branch` = strbranch AND `trno` = inttrno;
  CALL `sp_sin_stock`(strbranch, strjenis, strtype, strtypeto, strcdto, strfrom, strto, strloc, strproduct, strcolli, decqty);
END //

CREATE TRIGGER `trdsinfa_ai` AFTER INSERT ON `trdsinfa` FOR EACH ROW
  CALL `sp_sin_move`(NEW.`branch`, NEW.`trno`, NEW.`location`, NEW.`product`, NEW.`colli`, NEW.`qty`) //
CREATE TRIGGER `trdsinfa_au` AFTER UPDATE ON `trdsinfa` FOR EACH ROW
BEGIN
  CALL `sp_sin_move`(OLD.`branch`, OLD.`trno`, OLD.`location`, OLD.`product`, OLD.`colli`, -OLD.`qty`);
  CALL `sp_sin_move`(NEW.`branch`, NEW.`trno`, NEW.`location`, NEW.`product`, NEW.`colli`, NEW.`qty`);
END //
CREATE TRIGGER `trdsinfa_ad` AFTER DELETE ON `trdsinfa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_sin_move`(OLD.`branch`, OLD.`trno`, OLD.`location`, OLD.`product`, OLD.`colli`, -OLD.`qty`);
  END IF //
-- A header's numbers (or what decides where its lines go) changed: its lines' stock moves with it
-- (the trigger's body on one line, as trhsrnfa's).
CREATE PROCEDURE `sp_sin_header_move`(IN strbranch VARCHAR(10), IN inttrno INT,
    IN strjenis0 VARCHAR(1), IN strtype0 VARCHAR(3), IN strtypeto0 VARCHAR(1), IN strcdto0 VARCHAR(20), IN strfrom0 VARCHAR(20), IN strto0 VARCHAR(20),
    IN strjenis1 VARCHAR(1), IN strtype1 VARCHAR(3), IN strtypeto1 VARCHAR(1), IN strcdto1 VARCHAR(20), IN strfrom1 VARCHAR(20), IN strto1 VARCHAR(20))
  IF (strjenis0, strtype0, strtypeto0, strcdto0, strfrom0, strto0) <> (strjenis1, strtype1, strtypeto1, strcdto1, strfrom1, strto1) THEN
    FOR l IN (SELECT `location`, `product`, `colli`, `qty` FROM `trdsinfa` WHERE `branch` = strbranch AND `trno` = inttrno) DO
      CALL `sp_sin_stock`(strbranch, strjenis0, strtype0, strtypeto0, strcdto0, strfrom0, strto0, l.`location`, l.`product`, l.`colli`, -l.`qty`);
      CALL `sp_sin_stock`(strbranch, strjenis1, strtype1, strtypeto1, strcdto1, strfrom1, strto1, l.`location`, l.`product`, l.`colli`, l.`qty`);
    END FOR;
  END IF //
CREATE TRIGGER `trg_trhsinfa_update` AFTER UPDATE ON `trhsinfa` FOR EACH ROW
  CALL `sp_sin_header_move`(OLD.`branch`, OLD.`trno`, OLD.`jenis_sin`, OLD.`type`, OLD.`type_to`, OLD.`cd_to`, OLD.`fr_msisdn`, OLD.`to_msisdn`, NEW.`jenis_sin`, NEW.`type`, NEW.`type_to`, NEW.`cd_to`, NEW.`fr_msisdn`, NEW.`to_msisdn`) //
-- Before the header goes: its lines still find it.
CREATE TRIGGER `trhsinfa_bd` BEFORE DELETE ON `trhsinfa` FOR EACH ROW
BEGIN
  UPDATE `trdsinfa` SET `eop` = 1 WHERE OLD.`eop` = 1 AND `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
  DELETE FROM `trdsinfa` WHERE `branch` = OLD.`branch` AND `trno` = OLD.`trno`;
END //

CREATE TRIGGER `trhsrnefa_ai` AFTER INSERT ON `trhsrnefa` FOR EACH ROW
  CALL `sp_srnsev_move`(NEW.`branch`, NEW.`type`, NEW.`Refno`, NEW.`to`, NEW.`to_MSISDN`, NEW.`Qty`) //
CREATE TRIGGER `trg_trhsrnefa_update` AFTER UPDATE ON `trhsrnefa` FOR EACH ROW
  BEGIN CALL `sp_srnsev_move`(OLD.`branch`, OLD.`type`, OLD.`Refno`, OLD.`to`, OLD.`to_MSISDN`, -OLD.`Qty`); CALL `sp_srnsev_move`(NEW.`branch`, NEW.`type`, NEW.`Refno`, NEW.`to`, NEW.`to_MSISDN`, NEW.`Qty`); END //
CREATE TRIGGER `trhsrnefa_ad` AFTER DELETE ON `trhsrnefa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_srnsev_move`(OLD.`branch`, OLD.`type`, OLD.`Refno`, OLD.`to`, OLD.`to_MSISDN`, -OLD.`Qty`);
  END IF //

-- Electric commission (WOS): onto the number it is paid to (`to` its kind); what the month
-- closing removes (eop 1) stays.
CREATE TRIGGER `trhsrnefb_ai` AFTER INSERT ON `trhsrnefb` FOR EACH ROW
  CALL `sp_sev_move`(NEW.`branch`, NEW.`to`, NEW.`to_MSISDN`, NEW.`Qty`) //
CREATE TRIGGER `trg_trhsrnefb_update` AFTER UPDATE ON `trhsrnefb` FOR EACH ROW
  BEGIN CALL `sp_sev_move`(OLD.`branch`, OLD.`to`, OLD.`to_MSISDN`, -OLD.`Qty`); CALL `sp_sev_move`(NEW.`branch`, NEW.`to`, NEW.`to_MSISDN`, NEW.`Qty`); END //
CREATE TRIGGER `trhsrnefb_ad` AFTER DELETE ON `trhsrnefb` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_sev_move`(OLD.`branch`, OLD.`to`, OLD.`to_MSISDN`, -OLD.`Qty`);
  END IF //

CREATE TRIGGER `trhsinefa_ai` AFTER INSERT ON `trhsinefa` FOR EACH ROW
  CALL `sp_sinsev_move`(NEW.`branch`, NEW.`jenis`, NEW.`branch1`, NEW.`from_MSISDN`, NEW.`to_MSISDN`, NEW.`Qty`) //
CREATE TRIGGER `trg_trhsinefa_update` AFTER UPDATE ON `trhsinefa` FOR EACH ROW
  BEGIN CALL `sp_sinsev_move`(OLD.`branch`, OLD.`jenis`, OLD.`branch1`, OLD.`from_MSISDN`, OLD.`to_MSISDN`, -OLD.`Qty`); CALL `sp_sinsev_move`(NEW.`branch`, NEW.`jenis`, NEW.`branch1`, NEW.`from_MSISDN`, NEW.`to_MSISDN`, NEW.`Qty`); END //
CREATE TRIGGER `trhsinefa_ad` AFTER DELETE ON `trhsinefa` FOR EACH ROW
  IF OLD.`eop` = 0 THEN
    CALL `sp_sinsev_move`(OLD.`branch`, OLD.`jenis`, OLD.`branch1`, OLD.`from_MSISDN`, OLD.`to_MSISDN`, -OLD.`Qty`);
  END IF //

-- The branch's total of a product (master_stock_branch, the product screen's Saldo: qty + qop)
-- follows the goods stock and the vouchers the numbers hold, from which the month closing rebuilds
-- it; a row that moves nothing makes none. (master_stock_detail1's UPDATE trigger on one line, as
-- trhsrnfa's.)
CREATE PROCEDURE `sp_stock_branch_move`(IN strbranch VARCHAR(10), IN strproduct VARCHAR(20), IN decqty DECIMAL(18,2),
                                        IN decqop DECIMAL(18,2))
  IF decqty <> 0 OR decqop <> 0 THEN
    INSERT INTO `master_stock_branch` (`branch`, `product`, `qty`, `qop`) VALUES (strbranch, strproduct, decqty, decqop)
    ON DUPLICATE KEY UPDATE `qty` = `qty` + decqty, `qop` = `qop` + decqop;
  END IF //
CREATE TRIGGER `master_stock_detail_ai` AFTER INSERT ON `master_stock_detail` FOR EACH ROW
  CALL `sp_stock_branch_move`(NEW.`branch`, NEW.`product`, NEW.`qty`, NEW.`qop`) //
CREATE TRIGGER `master_stock_detail_au` AFTER UPDATE ON `master_stock_detail` FOR EACH ROW
BEGIN
  CALL `sp_stock_branch_move`(OLD.`branch`, OLD.`product`, -OLD.`qty`, -OLD.`qop`);
  CALL `sp_stock_branch_move`(NEW.`branch`, NEW.`product`, NEW.`qty`, NEW.`qop`);
END //
CREATE TRIGGER `master_stock_detail_ad` AFTER DELETE ON `master_stock_detail` FOR EACH ROW
  CALL `sp_stock_branch_move`(OLD.`branch`, OLD.`product`, -OLD.`qty`, -OLD.`qop`) //
CREATE TRIGGER `master_stock_detail1_ai` AFTER INSERT ON `master_stock_detail1` FOR EACH ROW
  CALL `sp_stock_branch_move`(NEW.`branch`, NEW.`product`, NEW.`qty`, NEW.`qop`) //
CREATE TRIGGER `trg_master_stock_detail1_update` AFTER UPDATE ON `master_stock_detail1` FOR EACH ROW
  BEGIN CALL `sp_stock_branch_move`(OLD.`branch`, OLD.`product`, -OLD.`qty`, -OLD.`qop`); CALL `sp_stock_branch_move`(NEW.`branch`, NEW.`product`, NEW.`qty`, NEW.`qop`); END //
CREATE TRIGGER `master_stock_detail1_ad` AFTER DELETE ON `master_stock_detail1` FOR EACH ROW
  CALL `sp_stock_branch_move`(OLD.`branch`, OLD.`product`, -OLD.`qty`, -OLD.`qop`) //
DELIMITER ;
