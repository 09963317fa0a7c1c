-- What a new install needs that no screen writes: the document types, the customer categories,
-- the personnel setup of branch 01; and the logs the master screens' history tabs read, kept by
-- triggers that add a row when the value changes.
USE `nornemex`;

-- Per form code, the types the screens compare against or select by (FrmInv, FrmMasuk, FrmKeluar,
-- FrmMasukSEV, FrmKeluar's electric part).
INSERT INTO `master_transaction_tipe` (`form_code`, `code`, `name`) VALUES
('INV', '001', 'D1 / Grosir'),
('INV', '002', 'Counter'),
('INV', '003', 'End User'),
('INV', '004', 'Operator'),
('INV', '005', 'Cabang'),
('INV', '006', 'Permintaan Penjualan'),
('INV', '007', 'Meminjamkan'),
('INV', '008', 'Menitipkan'),
('INV', '009', 'Kegiatan'),
('INV', '010', 'Rental'),
('INV', '011', 'Uang Keluar Masuk'),
('INV', '012', 'Tanpa Cek Stok'),
('INV', '013', 'Penjualan Barang Keluar'),
('INV', '014', 'Harga Manual'),
('WPB', '001', 'Pengadaan Barang'),
('WPB', '002', 'Terima Pinjaman'),
('WPB', '003', 'Kembali Pinjaman'),
('WPB', '004', 'Terima Titipan'),
('WPB', '005', 'Kembali Titipan'),
('WPB', '006', 'Terima Lain-lain'),
('WPB', '007', 'Terima Konsinyasi'),
('WPB', '008', 'Kembali Dari Penjualan'),
('WPB', '009', 'Kembali Dari Rental'),
('WPB', '010', 'Kembali Uang Keluar Masuk'),
('WPB', '011', 'Kembali Dari Kegiatan'),
('WPB', '012', 'Retur Penjualan'),
('WKB', '001', 'Retur Pembelian'),
('WKB', '002', 'Meminjamkan Barang'),
('WKB', '003', 'Kembalikan Pinjaman'),
('WKB', '004', 'Menitipkan Barang'),
('WKB', '005', 'Kembalikan Titipan'),
('WKB', '006', 'Keluar Lain-lain'),
('WKB', '007', 'Retur Konsinyasi'),
('WKB', '008', 'Keluar Untuk Penjualan'),
('WKB', '009', 'Keluar Rental'),
('WKB', '010', 'Keluar Uang Keluar Masuk'),
('WKB', '011', 'Keluar Kegiatan'),
('WKB', '012', 'Retur Pesanan'),
('WPS', '001', 'Supplier'),
('WPS', '002', 'Branch'),
('WPS', '003', 'Retur Branch'),
('WKS', '001', 'TLD ke SDe'),
('WKS', '002', 'SDe ke RSe'),
('WKS', '003', 'SDe ke SDe'),
('WKS', '004', 'TLD ke SDc'),
('WKS', '005', 'SDe ke SDc'),
('WKS', '006', 'SDe ke RSc'),
('WKS', '007', 'RSe ke RSc');

-- The customer categories the code compares (6 is the "Server (Rsc)" channel).
INSERT INTO `master_category_supplier` (`code`, `name`) VALUES
('1', 'Cabang'),
('2', 'SDc'),
('3', 'Pelanggan'),
('4', 'RSc'),
('5', 'Lain-lain'),
('6', 'Server (Rsc)'),
('7', 'Operator');

-- A customer's salesman and when it changed (FrmCus).
CREATE TABLE `master_customer_history` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `cust` VARCHAR(20) NOT NULL,
  `sales` VARCHAR(20) NOT NULL DEFAULT '',
  `tgl_ganti_sales` DATETIME NULL,
  PRIMARY KEY (`line`),
  KEY (`branch`, `cust`)
);

-- A product's cost by date as each insert (C), change (U) or delete (D) of
-- master_product_modal_detail left it, and when (FrmProduk's Histori Harga Modal).
CREATE TABLE `backup_master_product_modal_detail` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `date` DATE NOT NULL,
  `hrg_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  `tgl_transaksi` DATETIME NOT NULL,
  `status_transaksi` VARCHAR(1) NOT NULL,
  PRIMARY KEY (`line`),
  KEY (`branch`, `product`)
);

-- A salesman's level and team with their dates (FrmSales).
CREATE TABLE `master_sales_log` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `sales` VARCHAR(20) NOT NULL,
  `date` DATETIME NULL,
  `tgl_level` DATE NULL,
  `level` VARCHAR(20) NOT NULL DEFAULT '',
  `tgl_masuk_tim` DATE NULL,
  `tgl_keluar_tim` DATE NULL,
  `tim` VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `sales`)
);

-- A salesman's phone and when it changed (FrmSales).
CREATE TABLE `master_sales_history` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `sales` VARCHAR(20) NOT NULL,
  `hp` VARCHAR(50) NOT NULL DEFAULT '',
  `tgl_ganti_hp` DATETIME NULL,
  PRIMARY KEY (`line`),
  KEY (`branch`, `sales`)
);

-- A team's leader by date (FrmSalesTeam).
CREATE TABLE `master_sales_team_log` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `team` VARCHAR(20) NOT NULL,
  `date` DATETIME NULL,
  `leader` VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `team`)
);

DELIMITER //
CREATE TRIGGER `master_customer_au` AFTER UPDATE ON `master_customer` FOR EACH ROW
  IF NEW.`sales` <> OLD.`sales` THEN
    INSERT INTO `master_customer_history` (`branch`, `cust`, `sales`, `tgl_ganti_sales`)
    VALUES (NEW.`branch`, NEW.`code`, NEW.`sales`, NOW());
  END IF //

CREATE TRIGGER `master_product_modal_detail_ai` AFTER INSERT ON `master_product_modal_detail` FOR EACH ROW
  INSERT INTO `backup_master_product_modal_detail` (`branch`, `product`, `date`, `hrg_modal`, `user_edit`, `grpe`,
    `user_update`, `grpu`, `tgl_transaksi`, `status_transaksi`)
  VALUES (NEW.`branch`, NEW.`product`, NEW.`date`, NEW.`hrg_modal`, NEW.`user_edit`, NEW.`grpe`,
          NEW.`user_update`, NEW.`grpu`, NOW(), 'C') //
CREATE TRIGGER `master_product_modal_detail_au` AFTER UPDATE ON `master_product_modal_detail` FOR EACH ROW
  INSERT INTO `backup_master_product_modal_detail` (`branch`, `product`, `date`, `hrg_modal`, `user_edit`, `grpe`,
    `user_update`, `grpu`, `tgl_transaksi`, `status_transaksi`)
  VALUES (NEW.`branch`, NEW.`product`, NEW.`date`, NEW.`hrg_modal`, NEW.`user_edit`, NEW.`grpe`,
          NEW.`user_update`, NEW.`grpu`, NOW(), 'U') //
CREATE TRIGGER `master_product_modal_detail_ad` AFTER DELETE ON `master_product_modal_detail` FOR EACH ROW
  INSERT INTO `backup_master_product_modal_detail` (`branch`, `product`, `date`, `hrg_modal`, `user_edit`, `grpe`,
    `user_update`, `grpu`, `tgl_transaksi`, `status_transaksi`)
  VALUES (OLD.`branch`, OLD.`product`, OLD.`date`, OLD.`hrg_modal`, OLD.`user_edit`, OLD.`grpe`,
          OLD.`user_update`, OLD.`grpu`, NOW(), 'D') //

-- A level change dates the level; a team change dates the joining, or the leaving when the
-- salesman is left without a team ('' or '0').
CREATE TRIGGER `master_sales_au` AFTER UPDATE ON `master_sales` FOR EACH ROW
BEGIN
  IF NEW.`level` <> OLD.`level` OR NEW.`team` <> OLD.`team` THEN
    INSERT INTO `master_sales_log` (`branch`, `sales`, `date`, `tgl_level`, `level`, `tgl_masuk_tim`, `tgl_keluar_tim`, `tim`)
    VALUES (NEW.`branch`, NEW.`code`, NOW(), IF(NEW.`level` <> OLD.`level`, CURDATE(), NULL), NEW.`level`,
            IF(NEW.`team` <> OLD.`team` AND NEW.`team` NOT IN ('', '0'), CURDATE(), NULL),
            IF(NEW.`team` <> OLD.`team` AND NEW.`team` IN ('', '0'), CURDATE(), NULL),
            IF(NEW.`team` IN ('', '0'), OLD.`team`, NEW.`team`));
  END IF;
  IF NEW.`hp` <> OLD.`hp` THEN
    INSERT INTO `master_sales_history` (`branch`, `sales`, `hp`, `tgl_ganti_hp`)
    VALUES (NEW.`branch`, NEW.`code`, NEW.`hp`, NOW());
  END IF;
END //

CREATE TRIGGER `master_sales_team_au` AFTER UPDATE ON `master_sales_team` FOR EACH ROW
  IF NEW.`leader` <> OLD.`leader` THEN
    INSERT INTO `master_sales_team_log` (`branch`, `team`, `date`, `leader`)
    VALUES (NEW.`branch`, NEW.`code`, NOW(), NEW.`leader`);
  END IF //
DELIMITER ;

USE `personalia`;

-- A new employee's NIK carries this code between its running number and MMyy (FrmAkj); kom_jht the
-- JHT component (db/26_payroll.sql) the salary run writes and the JAMSOSTEK print reads.
INSERT INTO `master_setup` (`branch`, `kd_cbg_personalia`, `kom_jht`) VALUES ('01', '01', 43);
