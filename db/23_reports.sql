-- Reports and settings screens: the rows that the settings screens only update, and
-- the tables of the Transaksi List views and of the outlets' opening balances.
USE `nornemex`;

-- The branch's setup row: Setting Insentif updates its minimums; the AP and AR screens, PRINT
-- REKAP PEMBELIAN and the closing read the category of the branch suppliers, 1 "Cabang".
INSERT INTO `master_setup` (`branch`, `kode_category_supplier_cabang`) VALUES ('01', 1);

-- The incentive targets (Setting Insentif): the points per line that the incentive calculation
-- reads by line number.
INSERT INTO `master_target` (`branch`, `line`, `name`) VALUES
('01', 1, 'Lift'), ('01', 2, 'Station'), ('01', 3, 'Hilang'), ('01', 4, 'Hit Lift'), ('01', 5, 'AVPP'),
('01', 6, 'Reactive'), ('01', 7, 'KTP'), ('01', 8, 'Presensi'), ('01', 9, 'Penagihan');

-- The commission targets (Setting Target Komisi): weight and target per line, read by line number
-- by the commission and achievement calculations.
INSERT INTO `mu_target` (`line`, `branch`, `name`) VALUES
(1, '01', 'Penjualan'), (2, '01', 'Penjualan Bahan'), (3, '01', 'Tipe 4'), (4, '01', 'Tipe 3'),
(5, '01', 'Tipe Lain'), (6, '01', 'Outlet Aktif'), (7, '01', 'Aktivitas'), (8, '01', 'Panggilan');

-- Transaksi List, IsatGw view: the top-ups sent through the Indosat gateway.
CREATE TABLE `api_isatgw_summary` (
  `branch` VARCHAR(10) NOT NULL,
  `notrx` VARCHAR(30) NOT NULL,
  `tgl` DATE NOT NULL,
  `time` TIME NULL,
  `msisdn` VARCHAR(30) NOT NULL DEFAULT '',
  `denom` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `status` VARCHAR(10) NOT NULL DEFAULT '',
  `msg` VARCHAR(500) NOT NULL DEFAULT '',
  `host_chip_info` VARCHAR(100) NOT NULL DEFAULT '',
  `host_chip_msisdn_no` VARCHAR(30) NOT NULL DEFAULT '',
  `master_chip_msisdn_no` VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `notrx`),
  KEY (`tgl`)
);

-- Transaksi List, SMS Out view: the outgoing SMS queue (status 0 queued, 1 in progress, 2 sent,
-- 3 failed, 4 cancelled).
CREATE TABLE `api_sms_out` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `tanggal` DATE NOT NULL,
  `msisdn` VARCHAR(30) NOT NULL DEFAULT '',
  `msg` VARCHAR(500) NOT NULL DEFAULT '',
  `status` INT NOT NULL DEFAULT 0,
  `sms_queue_id` VARCHAR(50) NOT NULL DEFAULT '',
  `date_edit` DATETIME NULL,
  `date_update` DATETIME NULL,
  PRIMARY KEY (`line`),
  KEY (`branch`, `tanggal`)
);

-- The outlets' (rs) opening balance per denomination (product) and SD, imported per day
-- (Imports Saldo Awal of the journey plan) and printed by the journey plan's opening balance.
CREATE TABLE `saldo_awal_rs` (
  `branch` VARCHAR(10) NOT NULL,
  `tgl` DATE NOT NULL,
  `jam` VARCHAR(6) NOT NULL DEFAULT '',
  `rs` VARCHAR(30) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `bbq` INT NOT NULL DEFAULT 0,
  `sd_name` VARCHAR(50) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  KEY (`branch`, `tgl`, `rs`)
);
