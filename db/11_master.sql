-- Master screens (users, groups, banks, suppliers, customers, products, sales, SEV,
-- personnel masters): the tables their screens' Load and first lists read.
USE `nornemex`;

-- Categories of suppliers and customers.
CREATE TABLE `master_category_supplier` (
  `code` VARCHAR(10) NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- Selling price plans of a branch (status 1 = active) and their price per product.
CREATE TABLE `master_product_price_plan` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `code` INT NOT NULL,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `status` INT NOT NULL DEFAULT 1,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`),
  UNIQUE KEY (`line`)
);

CREATE TABLE `master_product_price_plan_detail` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `cd_plan` INT NOT NULL,
  `product` VARCHAR(20) NOT NULL DEFAULT '',
  `hrg_jual` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `jumlah1` INT NOT NULL DEFAULT 0,
  `jumlah2` INT NOT NULL DEFAULT 0,
  `line_price_plan` INT NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `cd_plan`)
);

-- Product brands and kinds; the code is given by the database.
CREATE TABLE `master_product_merk` (
  `code` INT NOT NULL AUTO_INCREMENT,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

CREATE TABLE `master_product_jenis` (
  `code` INT NOT NULL AUTO_INCREMENT,
  `name` VARCHAR(100) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`code`)
);

-- The current cost price of a product in a branch and the purchases it was worked out from.
CREATE TABLE `master_product_modal` (
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `hrg_modal` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `total_pembayaran_po` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_po` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `product`)
);

-- The stock of an electric product per phone number (msisdn) of a branch, and its opening
-- balance (bbq: quantity, bbq_rp: value).
CREATE TABLE `master_stock_detail1` (
  `branch` VARCHAR(10) NOT NULL,
  `msisdn` VARCHAR(20) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qop` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qfop` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_rp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_mutasi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_mutasi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `msisdn`, `product`)
);

-- The stock of a product in a branch over all its locations.
CREATE TABLE `master_stock_branch` (
  `branch` VARCHAR(10) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qop` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qfop` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_rp` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `qty_mutasi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `bbq_mutasi` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `product`)
);

-- The units (products) a salesperson holds, the most a customer may take of a product, and the
-- selling price of an electric top-up (by denomination) to retailers.
CREATE TABLE `api_sales_saldo_unit` (
  `branch` VARCHAR(10) NOT NULL,
  `code` VARCHAR(20) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `code`, `product`)
);

CREATE TABLE `master_customer_max_unit` (
  `branch` VARCHAR(10) NOT NULL,
  `cd_cust` VARCHAR(20) NOT NULL,
  `product` VARCHAR(20) NOT NULL,
  `qty` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `cd_cust`, `product`)
);

CREATE TABLE `master_sev_rs_price` (
  `line` INT NOT NULL AUTO_INCREMENT,
  `branch` VARCHAR(10) NOT NULL,
  `topup` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `denom` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `hrg_jual` DECIMAL(18,2) NOT NULL DEFAULT 0,
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`line`),
  KEY (`branch`, `topup`)
);

USE `personalia`;

-- Working hours of a branch per day (hari = DayOfWeek number) and its holidays.
CREATE TABLE `master_jam_kerja` (
  `branch` VARCHAR(10) NOT NULL,
  `hari` VARCHAR(1) NOT NULL,
  `jam_msk` VARCHAR(8) NOT NULL DEFAULT '',
  `jam_klr` VARCHAR(8) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `hari`)
);

CREATE TABLE `master_hari_libur` (
  `branch` VARCHAR(10) NOT NULL,
  `date` DATE NOT NULL,
  `keterangan` VARCHAR(200) NOT NULL DEFAULT '',
  `user_edit` VARCHAR(20) NOT NULL DEFAULT '',
  `grpe` VARCHAR(10) NOT NULL DEFAULT '',
  `user_update` VARCHAR(20) NOT NULL DEFAULT '',
  `grpu` VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (`branch`, `date`)
);
