-- Ledger database (Myconfig.xml: StrdbGL). start.sh creates it; the screens that use it add
-- their tables here.
USE `gl`;

-- The ledger's running numbers per branch and form code (ObteNiaTra.F_GenerateGL, and the
-- journal import FrmTrxImport, which reads and moves them itself).
CREATE TABLE `master_running_number` (
  `branch` VARCHAR(10) NOT NULL,
  `formcode` VARCHAR(10) NOT NULL,
  `number` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`branch`, `formcode`)
);
-- Branch 01's journal numbers (vouchers JVC, bank journals JBK), which the journal import only updates.
INSERT INTO `master_running_number` (`branch`, `formcode`, `number`) VALUES ('01', 'JVC', 0), ('01', 'JBK', 0);

DELIMITER //
CREATE PROCEDURE `sp_run_no`(IN cbranch VARCHAR(10), IN cformcode VARCHAR(10), OUT intno INT)
BEGIN
  INSERT INTO `master_running_number` (`branch`, `formcode`, `number`) VALUES (cbranch, cformcode, LAST_INSERT_ID(1))
    ON DUPLICATE KEY UPDATE `number` = LAST_INSERT_ID(`number` + 1);
  SET intno = LAST_INSERT_ID();
END //
DELIMITER ;
