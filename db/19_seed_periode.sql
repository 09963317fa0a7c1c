-- Seed, after the screens' tables: the seeded branch's accounting period of the current month,
-- open, in the main and the ledger database. Transactions are saved only in an open period, and
-- no screen of the program creates periods (monthly closing only closes and reopens them).
USE `nornemex`;
INSERT INTO `master_periode` (`branch`, `year`, `month`, `date_from`, `date_to`, `status`)
VALUES ('01', YEAR(CURDATE()), MONTH(CURDATE()), CURDATE() - INTERVAL DAYOFMONTH(CURDATE()) - 1 DAY, LAST_DAY(CURDATE()), 'O');

USE `nornemex_gl`;
INSERT INTO `master_periode` (`branch`, `year`, `month`, `date_from`, `date_to`, `status`)
VALUES ('01', YEAR(CURDATE()), MONTH(CURDATE()), CURDATE() - INTERVAL DAYOFMONTH(CURDATE()) - 1 DAY, LAST_DAY(CURDATE()), 'O');
