-- Seed, after the screens' tables: the seeded branch's accounting periods of this year and the
-- next, in the main and the ledger database; the months before the current one closed, the
-- current one open. Transactions are saved only in an open period; a closing closes its month and
-- opens the next existing one (no screen creates ledger periods).
USE `nornemex`;
INSERT INTO `master_periode` (`branch`, `year`, `month`, `date_from`, `date_to`, `status`)
SELECT '01', YEAR(d), MONTH(d), d, LAST_DAY(d), IF(d < m, 'C', IF(d = m, 'O', ''))
FROM (SELECT MAKEDATE(YEAR(CURDATE()), 1) + INTERVAL seq MONTH AS d, CURDATE() - INTERVAL DAYOFMONTH(CURDATE()) - 1 DAY AS m FROM seq_0_to_23) p;

USE `gl`;
INSERT INTO `master_periode` (`branch`, `year`, `month`, `date_from`, `date_to`, `status`)
SELECT `branch`, `year`, `month`, `date_from`, `date_to`, `status` FROM `nornemex`.`master_periode`;
