-- Ledger database (Myconfig.xml: StrdbGL). start.sh creates it; the screens that use it add
-- their tables here.
USE `nornemex_gl`;

-- The ledger's running numbers per branch and form code (ObteNiaTra.F_GenerateGL).
CREATE TABLE `master_run_no` (
  `branch` VARCHAR(10) NOT NULL,
  `formcode` VARCHAR(10) NOT NULL,
  `no` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `formcode`)
);

DELIMITER //
CREATE PROCEDURE `sp_run_no`(IN cbranch VARCHAR(10), IN cformcode VARCHAR(10), OUT intno INT)
BEGIN
  INSERT INTO `master_run_no` (`branch`, `formcode`, `no`) VALUES (cbranch, cformcode, LAST_INSERT_ID(1))
    ON DUPLICATE KEY UPDATE `no` = LAST_INSERT_ID(`no` + 1);
  SET intno = LAST_INSERT_ID();
END //
DELIMITER ;
