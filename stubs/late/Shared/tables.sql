-- Tables the cspControls / late-loaded module stand-ins add (for db/schema.sql; see notes/db-contract.md).
CREATE TABLE IF NOT EXISTS `phrase` (
  `ph_auto` BIGINT NOT NULL AUTO_INCREMENT,
  `ph_gubun` VARCHAR(10) NULL DEFAULT '',
  `ph_user` VARCHAR(50) NULL DEFAULT '',
  `ph_seq` VARCHAR(10) NULL DEFAULT '',
  `ph_text` TEXT NULL,
  PRIMARY KEY (`ph_auto`)
);
CREATE TABLE IF NOT EXISTS `usermsg` (
  `um_auto` BIGINT NOT NULL AUTO_INCREMENT,
  `um_from` VARCHAR(50) NULL DEFAULT '',
  `um_fromname` VARCHAR(100) NULL DEFAULT '',
  `um_to` VARCHAR(50) NULL DEFAULT '',
  `um_text` TEXT NULL,
  `um_time` VARCHAR(14) NULL DEFAULT '',
  `um_read` VARCHAR(1) NULL DEFAULT '0',
  PRIMARY KEY (`um_auto`)
);
CREATE TABLE IF NOT EXISTS `emrrecord` (
  `er_auto` BIGINT NOT NULL AUTO_INCREMENT,
  `er_saup` VARCHAR(10) NULL DEFAULT '',
  `er_chart` VARCHAR(20) NULL DEFAULT '',
  `er_ymd` VARCHAR(8) NULL DEFAULT '',
  `er_weibgu` VARCHAR(10) NULL DEFAULT '',
  `er_yuhyung` VARCHAR(10) NULL DEFAULT '',
  `er_jinchal` VARCHAR(20) NULL DEFAULT '',
  `er_formcode` VARCHAR(50) NULL DEFAULT '',
  `er_formname` VARCHAR(255) NULL DEFAULT '',
  `er_text` LONGTEXT NULL,
  `er_user` VARCHAR(50) NULL DEFAULT '',
  `er_username` VARCHAR(100) NULL DEFAULT '',
  `er_indate` VARCHAR(14) NULL DEFAULT '',
  `er_upuser` VARCHAR(50) NULL DEFAULT '',
  `er_update` VARCHAR(14) NULL DEFAULT '',
  `er_dc` VARCHAR(1) NULL DEFAULT '0',
  `er_dcuser` VARCHAR(50) NULL DEFAULT '',
  `er_dcdate` VARCHAR(14) NULL DEFAULT '',
  PRIMARY KEY (`er_auto`)
);
CREATE TABLE IF NOT EXISTS `ctlinput` (
  `ci_auto` BIGINT NOT NULL AUTO_INCREMENT,
  `ci_chart` VARCHAR(20) NULL DEFAULT '',
  `ci_ymd` VARCHAR(8) NULL DEFAULT '',
  `ci_tab` VARCHAR(50) NULL DEFAULT '',
  `ci_item` VARCHAR(100) NULL DEFAULT '',
  `ci_value` TEXT NULL,
  `ci_user` VARCHAR(50) NULL DEFAULT '',
  `ci_username` VARCHAR(100) NULL DEFAULT '',
  `ci_time` VARCHAR(14) NULL DEFAULT '',
  PRIMARY KEY (`ci_auto`)
);
