-- talteVio (clinic reception plug-in): MariaDB schema, drawn from the SQL in src/ and lib/.
-- Load as root: mysql < db/schema.sql && mysql < db/seed.sql
-- Databases: cs2002 = WSREC.DBDir (main; frmVaccineYeyak names it), exam, examlog, jinryo01 (WSREC.JinryoDir & saup),
-- cpm (the SMS relay). Date-partitioned tables (sn<yyyy>, jr/jy<yyyyMM>, ...) and the tables start-up makes when missing
-- (exam tables and logs, snbatch, patientchecklist, birthinfolist) are made at run time by TableCreate from the tpl_*
-- templates below.
-- The code inserts '' into auto-increment columns and groups without listing every column:
SET GLOBAL sql_mode = 'NO_ENGINE_SUBSTITUTION';
CREATE USER IF NOT EXISTS 'talte'@'localhost' IDENTIFIED BY 'talte';
CREATE USER IF NOT EXISTS 'talte'@'127.0.0.1' IDENTIFIED BY 'talte';
GRANT ALL PRIVILEGES ON *.* TO 'talte'@'localhost';
GRANT ALL PRIVILEGES ON *.* TO 'talte'@'127.0.0.1';
SET NAMES utf8mb4;

CREATE DATABASE IF NOT EXISTS cs2002 DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS exam DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS examlog DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS jinryo01 DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS cpm DEFAULT CHARACTER SET utf8mb4;

USE cs2002;

-- reception (접수) queue. jd_check: 0 waiting, 1 test/hold, 2 done, 3 in treatment, 4 cancelled, 6 ?. etc used: 1 kwamok, 2 duty flag, 3 exam code, 4 bohun, 6 goodoc(1), 7 test-done, 8 reservation(1), 9 goodoc jupsu id, 11, 12 arrival ok, 14 ddocdoc(1), 15 ddocdoc jupsu id, 16 arrival(1), 17 seq '0001', 19/20 medihome flags, 21 yuhyung detail, 23 exam ej_auto, 24 'C'=identity unchecked. etc5,10,13,18,22,25 [inferred]. No unique key: REPLACE INTO jd (frmJinConv.vb:257) then acts as plain INSERT
CREATE TABLE IF NOT EXISTS jd (
  jd_auto INT NOT NULL AUTO_INCREMENT,
  jd_ymd CHAR(8) NOT NULL DEFAULT '',
  jd_time VARCHAR(6) NOT NULL DEFAULT '',
  jd_chart VARCHAR(8) NOT NULL DEFAULT '',
  jd_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  jd_saup VARCHAR(2) NOT NULL DEFAULT '',
  jd_check VARCHAR(1) NOT NULL DEFAULT '',
  jd_suname VARCHAR(50) NOT NULL DEFAULT '',
  jd_jumin VARBINARY(255) NOT NULL DEFAULT '',
  jd_sex VARCHAR(1) NOT NULL DEFAULT '',
  jd_nai VARCHAR(8) NOT NULL DEFAULT '',
  jd_boryu VARCHAR(1) NOT NULL DEFAULT '',
  jd_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  jd_chymd CHAR(8) NOT NULL DEFAULT '',
  jd_sayu VARCHAR(200) NOT NULL DEFAULT '',
  jd_username VARCHAR(20) NOT NULL DEFAULT '',
  jd_er VARCHAR(1) NOT NULL DEFAULT '',
  jd_chojae VARCHAR(2) NOT NULL DEFAULT '',
  jd_gongsang VARCHAR(2) NOT NULL DEFAULT '',
  jd_yewe VARCHAR(4) NOT NULL DEFAULT '',
  jd_gubun VARCHAR(20) NOT NULL DEFAULT '',
  jd_qualify VARCHAR(1) NOT NULL DEFAULT '',
  jd_ddnonftf VARCHAR(2) NOT NULL DEFAULT '',
  jd_med VARCHAR(1) NOT NULL DEFAULT '',
  jd_inj VARCHAR(1) NOT NULL DEFAULT '',
  jd_lab VARCHAR(1) NOT NULL DEFAULT '',
  jd_pt VARCHAR(1) NOT NULL DEFAULT '',
  jd_xray VARCHAR(1) NOT NULL DEFAULT '',
  jd_indate CHAR(14) NOT NULL DEFAULT '',
  jd_update CHAR(14) NOT NULL DEFAULT '',
  jd_dcdate CHAR(14) NOT NULL DEFAULT '',
  jd_upuser VARCHAR(20) NOT NULL DEFAULT '',
  jd_dcuser VARCHAR(20) NOT NULL DEFAULT '',
  jd_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc4 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc6 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc7 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc8 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc9 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc10 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc11 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc12 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc13 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc14 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc15 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc16 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc17 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc18 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc19 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc20 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc21 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc22 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc23 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc24 VARCHAR(100) NOT NULL DEFAULT '',
  jd_etc25 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (jd_auto),
  KEY ix_jd_ymd_chart (jd_ymd, jd_chart),
  KEY ix_jd_chart (jd_chart),
  KEY ix_jd_etc9 (jd_etc9),
  KEY ix_jd_etc15 (jd_etc15)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- patient master (인적). REPLACE INTO wj with wj_auto NULL (Model/wjRepository.vb:8) needs the UNIQUE chart key. etc: 1 bigup, 2 marry, 3 mother jumin, 5 hp no, 6 mother name, 7 pregnant, 11 HIRA DUR, 13/14 qualify flags, 16 ddocdoc id, 19 medihome no-send, 22 encrypted
CREATE TABLE IF NOT EXISTS wj (
  wj_auto INT NOT NULL AUTO_INCREMENT,
  wj_chart VARCHAR(8) NOT NULL DEFAULT '',
  wj_suname VARCHAR(50) NOT NULL DEFAULT '',
  wj_csuname VARCHAR(50) NOT NULL DEFAULT '',
  wj_jumin VARBINARY(255) NOT NULL DEFAULT '',
  wj_tel VARCHAR(20) NOT NULL DEFAULT '',
  wj_post VARCHAR(10) NOT NULL DEFAULT '',
  wj_bunji VARCHAR(200) NOT NULL DEFAULT '',
  wj_gongje VARCHAR(10) NOT NULL DEFAULT '',
  wj_fymd CHAR(8) NOT NULL DEFAULT '',
  wj_lymd CHAR(8) NOT NULL DEFAULT '',
  wj_chamgo TEXT NOT NULL DEFAULT '',
  wj_kwamok VARCHAR(2) NOT NULL DEFAULT '',
  wj_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  wj_pdoctor VARCHAR(2) NOT NULL DEFAULT '',
  wj_xray VARCHAR(20) NOT NULL DEFAULT '',
  wj_ibdc VARCHAR(10) NOT NULL DEFAULT '',
  wj_wedc VARCHAR(10) NOT NULL DEFAULT '',
  wj_mansung VARCHAR(2) NOT NULL DEFAULT '',
  wj_username VARCHAR(20) NOT NULL DEFAULT '',
  wj_hptel VARCHAR(20) NOT NULL DEFAULT '',
  wj_email VARCHAR(100) NOT NULL DEFAULT '',
  wj_hanbang VARCHAR(2) NOT NULL DEFAULT '',
  wj_um VARCHAR(2) NOT NULL DEFAULT '',
  wj_black VARCHAR(2) NOT NULL DEFAULT '',
  wj_memo TEXT NOT NULL DEFAULT '',
  wj_wekuk VARCHAR(2) NOT NULL DEFAULT '',
  wj_birthday CHAR(8) NOT NULL DEFAULT '',
  wj_juso VARCHAR(300) NOT NULL DEFAULT '',
  wj_ptseq INT NOT NULL DEFAULT 0,
  wj_enctype VARCHAR(10) NOT NULL DEFAULT '',
  wj_sex VARCHAR(1) NOT NULL DEFAULT '',
  wj_rtf MEDIUMTEXT NOT NULL DEFAULT '',
  wj_memortf MEDIUMTEXT NOT NULL DEFAULT '',
  wj_famnum VARCHAR(5) NOT NULL DEFAULT '',
  wj_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc4 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc6 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc7 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc8 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc9 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc10 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc11 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc12 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc13 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc14 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc15 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc16 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc17 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc18 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc19 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc20 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc21 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc22 VARBINARY(255) NOT NULL DEFAULT '',
  wj_etc23 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc24 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc25 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (wj_auto),
  UNIQUE KEY ux_wj_chart (wj_chart),
  KEY ix_wj_jumin (wj_jumin),
  KEY ix_wj_tel (wj_tel),
  KEY ix_wj_suname (wj_suname, wj_birthday)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- patient change log, read by frmWjLogList.vb:15 (written by missing lib). wj_* copy + wj_logtime, wj_comname
CREATE TABLE IF NOT EXISTS wjlog (
  wj_logauto BIGINT NOT NULL AUTO_INCREMENT,  -- [inferred]
  wj_logtime CHAR(14) NOT NULL DEFAULT '',
  wj_comname VARCHAR(50) NOT NULL DEFAULT '',
  wj_auto INT NOT NULL DEFAULT 0,
  wj_chart VARCHAR(8) NOT NULL DEFAULT '',
  wj_suname VARCHAR(50) NOT NULL DEFAULT '',
  wj_csuname VARCHAR(50) NOT NULL DEFAULT '',
  wj_jumin VARBINARY(255) NOT NULL DEFAULT '',
  wj_tel VARCHAR(20) NOT NULL DEFAULT '',
  wj_post VARCHAR(10) NOT NULL DEFAULT '',
  wj_bunji VARCHAR(200) NOT NULL DEFAULT '',
  wj_gongje VARCHAR(10) NOT NULL DEFAULT '',
  wj_fymd CHAR(8) NOT NULL DEFAULT '',
  wj_lymd CHAR(8) NOT NULL DEFAULT '',
  wj_chamgo TEXT NOT NULL DEFAULT '',
  wj_kwamok VARCHAR(2) NOT NULL DEFAULT '',
  wj_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  wj_pdoctor VARCHAR(2) NOT NULL DEFAULT '',
  wj_xray VARCHAR(20) NOT NULL DEFAULT '',
  wj_ibdc VARCHAR(10) NOT NULL DEFAULT '',
  wj_wedc VARCHAR(10) NOT NULL DEFAULT '',
  wj_mansung VARCHAR(2) NOT NULL DEFAULT '',
  wj_username VARCHAR(20) NOT NULL DEFAULT '',
  wj_hptel VARCHAR(20) NOT NULL DEFAULT '',
  wj_email VARCHAR(100) NOT NULL DEFAULT '',
  wj_hanbang VARCHAR(2) NOT NULL DEFAULT '',
  wj_um VARCHAR(2) NOT NULL DEFAULT '',
  wj_black VARCHAR(2) NOT NULL DEFAULT '',
  wj_memo TEXT NOT NULL DEFAULT '',
  wj_wekuk VARCHAR(2) NOT NULL DEFAULT '',
  wj_birthday CHAR(8) NOT NULL DEFAULT '',
  wj_juso VARCHAR(300) NOT NULL DEFAULT '',
  wj_ptseq INT NOT NULL DEFAULT 0,
  wj_enctype VARCHAR(10) NOT NULL DEFAULT '',
  wj_sex VARCHAR(1) NOT NULL DEFAULT '',
  wj_rtf MEDIUMTEXT NOT NULL DEFAULT '',
  wj_memortf MEDIUMTEXT NOT NULL DEFAULT '',
  wj_famnum VARCHAR(5) NOT NULL DEFAULT '',
  wj_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc4 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc6 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc7 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc8 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc9 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc10 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc11 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc12 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc13 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc14 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc15 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc16 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc17 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc18 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc19 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc20 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc21 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc22 VARBINARY(255) NOT NULL DEFAULT '',
  wj_etc23 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc24 VARCHAR(100) NOT NULL DEFAULT '',
  wj_etc25 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (wj_logauto),
  KEY ix_wjlog_chart (wj_chart, wj_logtime)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- insurance (보험) per chart/type/date. bh_okymd holds HHmm for 07 (자보) or a date for 08 (산재). bh_comname/bh_enctype on bh are [inferred] (seen on bhlog)
CREATE TABLE IF NOT EXISTS bh (
  bh_auto INT NOT NULL AUTO_INCREMENT,
  bh_wjauto INT NOT NULL DEFAULT 0,
  bh_chart VARCHAR(8) NOT NULL DEFAULT '',
  bh_chymd CHAR(8) NOT NULL DEFAULT '',
  bh_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  bh_saupkiho VARCHAR(20) NOT NULL DEFAULT '',
  bh_kwange VARCHAR(1) NOT NULL DEFAULT '',
  bh_piboname VARCHAR(50) NOT NULL DEFAULT '',
  bh_pibojumin VARBINARY(255) NOT NULL DEFAULT '',
  bh_jungno VARCHAR(30) NOT NULL DEFAULT '',
  bh_jongbl VARCHAR(2) NOT NULL DEFAULT '',
  bh_upchemyung VARCHAR(100) NOT NULL DEFAULT '',
  bh_sungkiho VARCHAR(100) NOT NULL DEFAULT '',
  bh_sagoymd CHAR(8) NOT NULL DEFAULT '',
  bh_okymd VARCHAR(8) NOT NULL DEFAULT '',
  bh_username VARCHAR(20) NOT NULL DEFAULT '',
  bh_acceptno VARCHAR(30) NOT NULL DEFAULT '',
  bh_vouchno VARCHAR(30) NOT NULL DEFAULT '',
  bh_comname VARCHAR(50) NOT NULL DEFAULT '',
  bh_enctype VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (bh_auto),
  KEY ix_bh_chart (bh_chart, bh_chymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- bh change log, frmbhChugainfo.vb:170-199 (UPDATE bh_chk=0, REPLACE with bh_logauto NULL; bh_auto/bh_wjauto unquoted -> numeric)
CREATE TABLE IF NOT EXISTS bhlog (
  bh_logauto INT NOT NULL AUTO_INCREMENT,
  bh_logtime CHAR(14) NOT NULL DEFAULT '',
  bh_auto INT NOT NULL DEFAULT 0,
  bh_chk VARCHAR(1) NOT NULL DEFAULT '',
  bh_wjauto INT NOT NULL DEFAULT 0,
  bh_chart VARCHAR(8) NOT NULL DEFAULT '',
  bh_chymd CHAR(8) NOT NULL DEFAULT '',
  bh_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  bh_saupkiho VARCHAR(20) NOT NULL DEFAULT '',
  bh_kwange VARCHAR(1) NOT NULL DEFAULT '',
  bh_piboname VARCHAR(50) NOT NULL DEFAULT '',
  bh_pibojumin VARBINARY(255) NOT NULL DEFAULT '',
  bh_jungno VARCHAR(30) NOT NULL DEFAULT '',
  bh_jongbl VARCHAR(2) NOT NULL DEFAULT '',
  bh_upchemyung VARCHAR(100) NOT NULL DEFAULT '',
  bh_sungkiho VARCHAR(100) NOT NULL DEFAULT '',
  bh_sagoymd CHAR(8) NOT NULL DEFAULT '',
  bh_okymd VARCHAR(8) NOT NULL DEFAULT '',
  bh_username VARCHAR(20) NOT NULL DEFAULT '',
  bh_acceptno VARCHAR(30) NOT NULL DEFAULT '',
  bh_vouchno VARCHAR(30) NOT NULL DEFAULT '',
  bh_comname VARCHAR(50) NOT NULL DEFAULT '',
  bh_enctype VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (bh_logauto),
  KEY ix_bhlog (bh_chart, bh_yuhyung, bh_chymd, bh_chk)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- payment waiting (수납대기). sd_saup is compared unquoted in SdData.Update (frmSprSd.WaitingList.vb:265): works with CHAR via implicit cast. etc1 disability amount, 5 medihome flag(1/2), 6/7 type detail; other etc [inferred]
CREATE TABLE IF NOT EXISTS sd (
  sd_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  sd_saup VARCHAR(2) NOT NULL DEFAULT '',
  sd_weibgu VARCHAR(1) NOT NULL DEFAULT '',
  sd_chart VARCHAR(8) NOT NULL DEFAULT '',
  sd_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  sd_ymd CHAR(8) NOT NULL DEFAULT '',
  sd_time VARCHAR(8) NOT NULL DEFAULT '',
  sd_suname VARCHAR(50) NOT NULL DEFAULT '',
  sd_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  sd_kwamok VARCHAR(2) NOT NULL DEFAULT '',
  sd_sunapkumak INT NOT NULL DEFAULT 0,
  sd_chongkumak INT NOT NULL DEFAULT 0,
  sd_boninkumak INT NOT NULL DEFAULT 0,
  sd_chungkumak INT NOT NULL DEFAULT 0,
  sd_bigupkumak INT NOT NULL DEFAULT 0,
  sd_username VARCHAR(20) NOT NULL DEFAULT '',
  sd_sunapchk VARCHAR(1) NOT NULL DEFAULT '',
  sd_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc4 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc6 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc7 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc8 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc9 VARCHAR(100) NOT NULL DEFAULT '',
  sd_etc10 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (sd_auto),
  KEY ix_sd_ymd (sd_ymd, sd_chart)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- TEMPLATE for sn<YYYY> (payments per year; TableCreate template 'sunap'). SUM()/MAX() on amounts -> INT
CREATE TABLE IF NOT EXISTS tpl_sn (
  sn_auto INT NOT NULL AUTO_INCREMENT,
  sn_saup VARCHAR(2) NOT NULL DEFAULT '',
  sn_weibgu VARCHAR(1) NOT NULL DEFAULT '',
  sn_chart VARCHAR(8) NOT NULL DEFAULT '',
  sn_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  sn_ymd CHAR(8) NOT NULL DEFAULT '',
  sn_time VARCHAR(8) NOT NULL DEFAULT '',
  sn_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  sn_sunapgu VARCHAR(1) NOT NULL DEFAULT '',
  sn_magamgu VARCHAR(1) NOT NULL DEFAULT '',
  sn_suname VARCHAR(50) NOT NULL DEFAULT '',
  sn_username VARCHAR(20) NOT NULL DEFAULT '',
  sn_num1 VARCHAR(10) NOT NULL DEFAULT '',
  sn_num2 INT NOT NULL DEFAULT 0,
  sn_cash INT NOT NULL DEFAULT 0,
  sn_card INT NOT NULL DEFAULT 0,
  sn_cashyongkumak INT NOT NULL DEFAULT 0,
  sn_dckumak INT NOT NULL DEFAULT 0,
  sn_misukumak INT NOT NULL DEFAULT 0,
  sn_misutot INT NOT NULL DEFAULT 0,
  sn_boninkumak INT NOT NULL DEFAULT 0,
  sn_chongkumak INT NOT NULL DEFAULT 0,
  sn_chungkumak INT NOT NULL DEFAULT 0,
  sn_bigupkumak INT NOT NULL DEFAULT 0,
  sn_jangkumak INT NOT NULL DEFAULT 0,
  sn_dcsayu VARCHAR(200) NOT NULL DEFAULT '',
  sn_misusayu VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (sn_auto),
  KEY ix_sn_ymd (sn_ymd, sn_chart)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS sn2026 LIKE tpl_sn;

-- reservations (예약). yk_gubun '5' = exam reservation; yk_check 'C' excluded; etc5 prescription, 6 follow-up/goodoc, 9 goodoc id; yk_jumin is used as plain text (Mid(...,7,1)). etc other than 5,6,9 [inferred]
CREATE TABLE IF NOT EXISTS yk (
  yk_auto INT NOT NULL AUTO_INCREMENT,
  yk_chojin VARCHAR(1) NOT NULL DEFAULT '',
  yk_gubun VARCHAR(2) NOT NULL DEFAULT '',
  yk_chart VARCHAR(8) NOT NULL DEFAULT '',
  yk_suname VARCHAR(50) NOT NULL DEFAULT '',
  yk_jumin VARCHAR(255) NOT NULL DEFAULT '',
  yk_ykymd CHAR(8) NOT NULL DEFAULT '',
  yk_yktime VARCHAR(6) NOT NULL DEFAULT '',
  yk_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  yk_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  yk_sayucode VARCHAR(20) NOT NULL DEFAULT '',
  yk_sayu VARCHAR(200) NOT NULL DEFAULT '',
  yk_sayugubun VARCHAR(10) NOT NULL DEFAULT '',
  yk_dymd CHAR(8) NOT NULL DEFAULT '',
  yk_dtime VARCHAR(6) NOT NULL DEFAULT '',
  yk_ykname VARCHAR(50) NOT NULL DEFAULT '',
  yk_username VARCHAR(20) NOT NULL DEFAULT '',
  yk_check VARCHAR(1) NOT NULL DEFAULT '',
  yk_dc VARCHAR(1) NOT NULL DEFAULT '',
  yk_canceluser VARCHAR(20) NOT NULL DEFAULT '',
  yk_canceldate CHAR(14) NOT NULL DEFAULT '',
  yk_cancelcert VARCHAR(100) NOT NULL DEFAULT '',
  yk_hptel VARCHAR(20) NOT NULL DEFAULT '',
  yk_juso VARCHAR(300) NOT NULL DEFAULT '',
  yk_sebujuso VARCHAR(300) NOT NULL DEFAULT '',
  yk_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc4 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc6 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc7 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc8 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc9 VARCHAR(100) NOT NULL DEFAULT '',
  yk_etc10 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (yk_auto),
  KEY ix_yk (yk_ykymd, yk_chart, yk_yktime)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- inpatient admissions (입원). it_bscode 9 digits = ward/room/bed (000/0000/00)
CREATE TABLE IF NOT EXISTS it (
  it_auto INT NOT NULL AUTO_INCREMENT,
  it_chart VARCHAR(8) NOT NULL DEFAULT '',
  it_suname VARCHAR(50) NOT NULL DEFAULT '',
  it_fymd CHAR(8) NOT NULL DEFAULT '',
  it_ibymd CHAR(8) NOT NULL DEFAULT '',
  it_ibtime VARCHAR(6) NOT NULL DEFAULT '',
  it_teymd CHAR(8) NOT NULL DEFAULT '',
  it_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  it_bscode VARCHAR(9) NOT NULL DEFAULT '',
  it_chojae VARCHAR(2) NOT NULL DEFAULT '',
  it_username VARCHAR(20) NOT NULL DEFAULT '',
  it_enctype VARCHAR(10) NOT NULL DEFAULT '',
  it_birthday CHAR(8) NOT NULL DEFAULT '',
  it_sex VARCHAR(1) NOT NULL DEFAULT '',
  it_gubun VARCHAR(1) NOT NULL DEFAULT '',
  it_dc VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (it_auto),
  KEY ix_it (it_chart, it_ibymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- inpatient insurance periods (JsdRepository, frmSprIt, frmSprJupsu)
CREATE TABLE IF NOT EXISTS ich (
  ch_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  ch_itauto INT NOT NULL DEFAULT 0,
  ch_chart VARCHAR(8) NOT NULL DEFAULT '',
  ch_ibymd CHAR(8) NOT NULL DEFAULT '',
  ch_saup VARCHAR(2) NOT NULL DEFAULT '',
  ch_kwamok VARCHAR(2) NOT NULL DEFAULT '',
  ch_jabo VARCHAR(1) NOT NULL DEFAULT '',
  ch_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  ch_gubun VARCHAR(2) NOT NULL DEFAULT '',
  ch_startymd CHAR(8) NOT NULL DEFAULT '',
  ch_endymd CHAR(8) NOT NULL DEFAULT '',
  PRIMARY KEY (ch_auto),
  KEY ix_ich (ch_chart, ch_ibymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- bed history (JsdRepository.vb:55)
CREATE TABLE IF NOT EXISTS bsh (
  bsh_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  bsh_chart VARCHAR(8) NOT NULL DEFAULT '',
  bsh_ibymd CHAR(8) NOT NULL DEFAULT '',
  bsh_ymd CHAR(8) NOT NULL DEFAULT '',
  bsh_bscode VARCHAR(9) NOT NULL DEFAULT '',
  PRIMARY KEY (bsh_auto),
  KEY ix_bsh (bsh_chart, bsh_ibymd, bsh_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- admission/discharge waiting (입퇴원대기). jsd_gubun 1 admit-wait, 2 discharge. jsd_chk numeric because frmSprIt.vb:129 tests > '1' AND <= '13' (string compare would drop 2..9). PK = the six columns of the DELETE in frmSprIt.vb:531
CREATE TABLE IF NOT EXISTS jsd (
  jsd_saup VARCHAR(2) NOT NULL DEFAULT '',
  jsd_ymd CHAR(8) NOT NULL DEFAULT '',
  jsd_gubun VARCHAR(1) NOT NULL DEFAULT '',
  jsd_chk TINYINT NOT NULL DEFAULT 0,
  jsd_time VARCHAR(6) NOT NULL DEFAULT '',
  jsd_chart VARCHAR(8) NOT NULL DEFAULT '',
  jsd_suname VARCHAR(50) NOT NULL DEFAULT '',
  jsd_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  jsd_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  jsd_sex VARCHAR(1) NOT NULL DEFAULT '',
  jsd_nai VARCHAR(8) NOT NULL DEFAULT '',
  jsd_kwamok VARCHAR(2) NOT NULL DEFAULT '',
  jsd_jongbl VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (jsd_saup, jsd_ymd, jsd_gubun, jsd_chk, jsd_time, jsd_chart)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- privacy consent (개인정보동의). REPLACE key assumed (yoyangkiho, jumin, ymd) [inferred]; pi_etc1 reason, etc2 '1', etc3 form code, etc4 form version, etc5 '1', etc6 re-consent, etc7 chart. pi_chk1/2 'T'/'F'
CREATE TABLE IF NOT EXISTS piinformation (
  pi_saup VARCHAR(2) NOT NULL DEFAULT '',
  pi_yoyangkiho VARCHAR(10) NOT NULL DEFAULT '',
  pi_jumin VARBINARY(255) NOT NULL DEFAULT '',
  pi_ymd CHAR(8) NOT NULL DEFAULT '',
  pi_suname VARCHAR(50) NOT NULL DEFAULT '',
  pi_relationship VARCHAR(20) NOT NULL DEFAULT '',
  pi_username VARCHAR(20) NOT NULL DEFAULT '',
  pi_indate CHAR(14) NOT NULL DEFAULT '',
  pi_sign LONGBLOB NULL,
  pi_hospital VARCHAR(100) NOT NULL DEFAULT '',
  pi_etc1 VARCHAR(200) NOT NULL DEFAULT '',
  pi_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  pi_etc3 VARCHAR(20) NOT NULL DEFAULT '',
  pi_etc4 INT NOT NULL DEFAULT 0,
  pi_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  pi_chk1 VARCHAR(1) NOT NULL DEFAULT '',
  pi_chk2 VARCHAR(1) NOT NULL DEFAULT '',
  pi_form LONGBLOB NULL,
  pi_xml LONGTEXT NULL,
  pi_enctype VARCHAR(10) NOT NULL DEFAULT '',
  pi_guardsign LONGBLOB NULL,
  pi_etc6 VARCHAR(100) NOT NULL DEFAULT '',
  pi_etc7 VARCHAR(100) NOT NULL DEFAULT '',
  pi_etc8 VARCHAR(100) NOT NULL DEFAULT '',
  pi_etc9 VARCHAR(100) NOT NULL DEFAULT '',
  pi_etc10 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (pi_yoyangkiho, pi_jumin, pi_ymd),
  KEY ix_pi_jumin (pi_jumin)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- consent form versions. COLUMN ORDER MATTERS: frmPIFormMake.SheetEditAndSave.vb:330 does REPLACE INTO ilbanform VALUES(17 values) without a column list
CREATE TABLE IF NOT EXISTS ilbanform (
  form_gubun VARCHAR(3) NOT NULL DEFAULT '',
  form_code VARCHAR(10) NOT NULL DEFAULT '',
  form_myung VARCHAR(100) NOT NULL DEFAULT '',
  form_dup INT NOT NULL DEFAULT 0,
  form_symd CHAR(8) NOT NULL DEFAULT '',
  form_eymd CHAR(8) NOT NULL DEFAULT '',
  form_form LONGBLOB NULL,
  form_xml LONGTEXT NULL,
  form_inuser VARCHAR(20) NOT NULL DEFAULT '',
  form_indate CHAR(14) NOT NULL DEFAULT '',
  form_upuser VARCHAR(20) NOT NULL DEFAULT '',
  form_update CHAR(14) NOT NULL DEFAULT '',
  form_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  form_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  form_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  form_etc4 VARCHAR(100) NOT NULL DEFAULT '',
  form_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (form_gubun, form_code, form_dup)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
-- frmPIInformation.LoadAndWebSign.vb baseFormLoad spells it ilbanForm, and table names are case-sensitive here
CREATE OR REPLACE VIEW ilbanForm AS SELECT * FROM ilbanform;

-- identity-check list (본인확인). pcl_exception 4 flag chars
CREATE TABLE IF NOT EXISTS patientchecklist (
  pcl_auto INT NOT NULL AUTO_INCREMENT,
  pcl_ymd CHAR(8) NOT NULL DEFAULT '',
  pcl_jumin VARBINARY(255) NOT NULL DEFAULT '',
  pcl_suname VARCHAR(50) NOT NULL DEFAULT '',
  pcl_eymd CHAR(8) NOT NULL DEFAULT '',
  pcl_excheck VARCHAR(1) NOT NULL DEFAULT '',
  pcl_exception VARCHAR(4) NOT NULL DEFAULT '',
  pcl_enctype VARCHAR(10) NOT NULL DEFAULT '',
  pcl_dc VARCHAR(1) NOT NULL DEFAULT '',
  pcl_indate CHAR(14) NOT NULL DEFAULT '',
  pcl_update CHAR(14) NOT NULL DEFAULT '',
  pcl_dcdate CHAR(14) NOT NULL DEFAULT '',
  pcl_inuser VARCHAR(20) NOT NULL DEFAULT '',
  pcl_upuser VARCHAR(20) NOT NULL DEFAULT '',
  pcl_dcuser VARCHAR(20) NOT NULL DEFAULT '',
  pcl_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  pcl_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  pcl_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  pcl_etc4 VARCHAR(100) NOT NULL DEFAULT '',
  pcl_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (pcl_auto),
  KEY ix_pcl (pcl_jumin, pcl_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- guardians. INSERT ... SET ... ON DUPLICATE KEY UPDATE with bo_auto given (0 -> new id)
CREATE TABLE IF NOT EXISTS bohojalist (
  bo_auto INT NOT NULL AUTO_INCREMENT,
  bo_chart VARCHAR(8) NOT NULL DEFAULT '',
  bo_seq INT NOT NULL DEFAULT 0,
  bo_name VARCHAR(50) NOT NULL DEFAULT '',
  bo_tel VARCHAR(20) NOT NULL DEFAULT '',
  bo_kwange VARCHAR(20) NOT NULL DEFAULT '',
  bo_juso VARCHAR(300) NOT NULL DEFAULT '',
  bo_post VARCHAR(10) NOT NULL DEFAULT '',
  bo_sms VARCHAR(1) NOT NULL DEFAULT '',
  bo_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (bo_auto),
  KEY ix_bo_chart (bo_chart)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- local SMS queue. modEMRJupsu.vb:1786 inserts sms_auto = '' (needs non-strict sql_mode). sms_click/sms_center 'T' pending -> 'Y' sent
CREATE TABLE IF NOT EXISTS brsmslist (
  sms_auto INT NOT NULL AUTO_INCREMENT,
  sms_saup VARCHAR(2) NOT NULL DEFAULT '',
  sms_num VARCHAR(10) NOT NULL DEFAULT '',
  sms_jogun VARCHAR(10) NOT NULL DEFAULT '',
  sms_jogun1 VARCHAR(10) NOT NULL DEFAULT '',
  sms_sendymd CHAR(14) NOT NULL DEFAULT '',
  sms_reserve VARCHAR(1) NOT NULL DEFAULT '',
  sms_chart VARCHAR(8) NOT NULL DEFAULT '',
  sms_name VARCHAR(50) NOT NULL DEFAULT '',
  sms_hptel VARCHAR(20) NOT NULL DEFAULT '',
  sms_dup INT NOT NULL DEFAULT 0,
  sms_msg TEXT NOT NULL DEFAULT '',
  sms_regymd CHAR(14) NOT NULL DEFAULT '',
  sms_sender VARCHAR(100) NOT NULL DEFAULT '',
  sms_sendtel VARCHAR(20) NOT NULL DEFAULT '',
  sms_click VARCHAR(1) NOT NULL DEFAULT '',
  sms_center VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (sms_auto),
  KEY ix_brsms_send (sms_sendymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- Ddocdoc app registrations without a chart (AlertList2). tw_etc1 CONTACT/VISIT/PHONE/VIDEO
CREATE TABLE IF NOT EXISTS tempwj (
  tw_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  tw_ymd CHAR(8) NOT NULL DEFAULT '',
  tw_time VARCHAR(6) NOT NULL DEFAULT '',
  tw_name VARCHAR(50) NOT NULL DEFAULT '',
  tw_hp VARCHAR(20) NOT NULL DEFAULT '',
  tw_sex VARCHAR(1) NOT NULL DEFAULT '',
  tw_birth CHAR(8) NOT NULL DEFAULT '',
  tw_jinryo VARCHAR(2) NOT NULL DEFAULT '',
  tw_sayu VARCHAR(200) NOT NULL DEFAULT '',
  tw_jupsuid VARCHAR(100) NOT NULL DEFAULT '',
  tw_ddocdocid VARCHAR(100) NOT NULL DEFAULT '',
  tw_etc1 VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (tw_auto),
  KEY ix_tw_ymd (tw_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- CRM patient pre-registrations (AlertList3). smc_jumin shown as plain text
CREATE TABLE IF NOT EXISTS smcrmwj (
  smc_auto INT NOT NULL AUTO_INCREMENT,
  smc_smnum VARCHAR(20) NOT NULL DEFAULT '',
  smc_save VARCHAR(1) NOT NULL DEFAULT '',
  smc_suname VARCHAR(50) NOT NULL DEFAULT '',
  smc_birth VARCHAR(10) NOT NULL DEFAULT '',
  smc_jumin VARCHAR(20) NOT NULL DEFAULT '',
  smc_tel VARCHAR(20) NOT NULL DEFAULT '',
  smc_hptel VARCHAR(20) NOT NULL DEFAULT '',
  smc_addr VARCHAR(300) NOT NULL DEFAULT '',
  smc_addrdetail VARCHAR(300) NOT NULL DEFAULT '',
  smc_zip VARCHAR(10) NOT NULL DEFAULT '',
  smc_email VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (smc_auto),
  KEY ix_smc (smc_smnum, smc_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- doctors / rooms (진료실). Valid when doctor_ymd <= day and (doctor_jungji = '' or >= day). kwamok >= '80' = oriental (한방)
CREATE TABLE IF NOT EXISTS doctor (
  doctor_code VARCHAR(2) NOT NULL DEFAULT '',
  doctor_ymd CHAR(8) NOT NULL DEFAULT '',
  doctor_myung VARCHAR(50) NOT NULL DEFAULT '',
  doctor_saup VARCHAR(2) NOT NULL DEFAULT '',
  doctor_kwamok VARCHAR(2) NOT NULL DEFAULT '',
  doctor_jungji CHAR(8) NOT NULL DEFAULT '',
  PRIMARY KEY (doctor_code, doctor_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- users (modEMRJupsu.UserCheck). Permission columns used via jUsrR.aUpdate/aDelete/aPrint come from the missing authReadFromID -- unknown
CREATE TABLE IF NOT EXISTS member (
  user_id VARCHAR(20) NOT NULL DEFAULT '',
  user_name VARCHAR(50) NOT NULL DEFAULT '',
  user_part VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (user_id)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- certificates issued for a visit (제증명), listed by pelnodexControls.UserCertificateList
CREATE TABLE IF NOT EXISTS js (
  js_auto INT NOT NULL AUTO_INCREMENT,
  js_chart VARCHAR(8) NOT NULL DEFAULT '',
  js_ymd CHAR(8) NOT NULL DEFAULT '',
  js_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  js_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  js_code VARCHAR(10) NOT NULL DEFAULT '',
  js_myung VARCHAR(100) NOT NULL DEFAULT '',
  js_user VARCHAR(20) NOT NULL DEFAULT '',
  js_indate CHAR(14) NOT NULL DEFAULT '',
  PRIMARY KEY (js_auto),
  KEY ix_js (js_chart, js_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- program permissions of a user (authReadFromID): ua_run '1' = may open the program; the others fill userRecord.a*
CREATE TABLE IF NOT EXISTS userauth (
  ua_id VARCHAR(20) NOT NULL DEFAULT '',
  ua_program VARCHAR(50) NOT NULL DEFAULT '',
  ua_run VARCHAR(1) NOT NULL DEFAULT '0',
  ua_insert VARCHAR(1) NOT NULL DEFAULT '0',
  ua_update VARCHAR(1) NOT NULL DEFAULT '0',
  ua_delete VARCHAR(1) NOT NULL DEFAULT '0',
  ua_print VARCHAR(1) NOT NULL DEFAULT '0',
  PRIMARY KEY (ua_id, ua_program)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- program start log (LoginLogInsert); ll_auto = userRecord.plogAuto = loginacclog.lal_llauto
CREATE TABLE IF NOT EXISTS loginlog (
  ll_auto BIGINT NOT NULL AUTO_INCREMENT,
  ll_date CHAR(14) NOT NULL DEFAULT '',
  ll_user VARCHAR(20) NOT NULL DEFAULT '',
  ll_name VARCHAR(50) NOT NULL DEFAULT '',
  ll_computer VARCHAR(50) NOT NULL DEFAULT '',
  ll_computerip VARCHAR(50) NOT NULL DEFAULT '',
  ll_program VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (ll_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- patient classes of a chart (GetList_WjBunryu): wb_code = kt_code 62xx
CREATE TABLE IF NOT EXISTS wjbunryu (
  wb_chart VARCHAR(8) NOT NULL DEFAULT '',
  wb_code VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (wb_chart, wb_code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- server settings, loaded by modCommon.SetupLoad: su_kwamok '00' = WSREC (su_no 'NNN' -> SetupNNN, '080' = Setup63 the
-- NHIS portal password (frmGongDanPw.vb:70), named fields by name, 'EncKey' = resident-number key); '01'.. = WKSREC(site)
CREATE TABLE IF NOT EXISTS setup (
  su_kwamok VARCHAR(2) NOT NULL DEFAULT '',
  su_no VARCHAR(30) NOT NULL DEFAULT '',
  su_value VARCHAR(255) NOT NULL DEFAULT '',
  PRIMARY KEY (su_kwamok, su_no)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- code names: '03'+yewe (예외), '08'+code (본인구분)
CREATE TABLE IF NOT EXISTS br (
  br_code VARCHAR(10) NOT NULL DEFAULT '',
  br_myung VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (br_code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- care facilities (시설) -- note: same bo_ prefix as bohojalist, different table
CREATE TABLE IF NOT EXISTS bo (
  bo_kiho VARCHAR(20) NOT NULL DEFAULT '',
  bo_myung VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (bo_kiho)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- workplaces (사업장)
CREATE TABLE IF NOT EXISTS jh (
  jh_saupkiho VARCHAR(20) NOT NULL DEFAULT '',
  jh_saupmyung VARCHAR(100) NOT NULL DEFAULT '',
  jh_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  PRIMARY KEY (jh_saupkiho)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- code table; '16'+kwamok = subject name; 6200-6300 = patient class with kt_username holding an ARGB colour string (frmSprDaegi.SheetsAndCounts.vb:87-100)
CREATE TABLE IF NOT EXISTS kt (
  kt_code VARCHAR(10) NOT NULL DEFAULT '',
  kt_myung VARCHAR(100) NOT NULL DEFAULT '',
  kt_username VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (kt_code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- reservation reason codes (frmYKchg.vb:94); lb_index 'T' = active
CREATE TABLE IF NOT EXISTS labbase (
  lb_gubun VARCHAR(10) NOT NULL DEFAULT '',
  lb_code VARCHAR(20) NOT NULL DEFAULT '',
  lb_subcode VARCHAR(10) NOT NULL DEFAULT '',
  lb_myung VARCHAR(100) NOT NULL DEFAULT '',
  lb_index VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (lb_gubun, lb_code, lb_subcode)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- daily opening time; gh_saup '99', gh_doctor 'HHmm' (modEMRJupsu.vb:810-866)
CREATE TABLE IF NOT EXISTS gh (
  gh_saup VARCHAR(2) NOT NULL DEFAULT '',
  gh_ymd CHAR(8) NOT NULL DEFAULT '',
  gh_doctor VARCHAR(5) NOT NULL DEFAULT '',
  gh_movesu VARCHAR(10) NOT NULL DEFAULT '',
  gh_jinsu VARCHAR(10) NOT NULL DEFAULT '',
  gh_username VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (gh_saup, gh_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- access log (modEMRJupsu.vb:1588). lal_llauto = login-log id from missing LoginLogInsert (unquoted -> numeric)
CREATE TABLE IF NOT EXISTS loginacclog (
  lal_auto BIGINT NOT NULL AUTO_INCREMENT,
  lal_llauto BIGINT NOT NULL DEFAULT 0,
  lal_date CHAR(14) NOT NULL DEFAULT '',
  lal_user VARCHAR(20) NOT NULL DEFAULT '',
  lal_name VARCHAR(50) NOT NULL DEFAULT '',
  lal_computer VARCHAR(50) NOT NULL DEFAULT '',
  lal_computerip VARCHAR(50) NOT NULL DEFAULT '',
  lal_program VARCHAR(50) NOT NULL DEFAULT '',
  lal_kind VARCHAR(20) NOT NULL DEFAULT '',
  lal_kindname VARCHAR(100) NOT NULL DEFAULT '',
  lal_chart VARCHAR(8) NOT NULL DEFAULT '',
  lal_suname VARCHAR(50) NOT NULL DEFAULT '',
  lal_sex VARCHAR(1) NOT NULL DEFAULT '',
  lal_birthday CHAR(8) NOT NULL DEFAULT '',
  lal_etc1 VARCHAR(100) NOT NULL DEFAULT '',
  lal_etc2 VARCHAR(100) NOT NULL DEFAULT '',
  lal_etc3 VARCHAR(100) NOT NULL DEFAULT '',
  lal_etc4 VARCHAR(100) NOT NULL DEFAULT '',
  lal_etc5 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (lal_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- NHIS eligibility answers (written by the missing qualification module). Only the etc columns referenced are listed; the writer may have etc1..etc40
CREATE TABLE IF NOT EXISTS nmessage2 (
  msg2_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  msg2_ymd CHAR(8) NOT NULL DEFAULT '',
  msg2_jumin VARBINARY(255) NOT NULL DEFAULT '',
  msg2_saup VARCHAR(2) NOT NULL DEFAULT '',
  msg2_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  msg2_suname VARCHAR(50) NOT NULL DEFAULT '',
  msg2_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  msg2_dprtyn VARCHAR(1) NOT NULL DEFAULT '',
  msg2_resymd CHAR(8) NOT NULL DEFAULT '',
  msg2_specialcode VARCHAR(10) NOT NULL DEFAULT '',
  msg2_ykiho1 VARCHAR(20) NOT NULL DEFAULT '',
  msg2_ykiho2 VARCHAR(20) NOT NULL DEFAULT '',
  msg2_requestyn VARCHAR(1) NOT NULL DEFAULT '',
  msg2_etc3 VARCHAR(10) NOT NULL DEFAULT '',
  msg2_etc5 VARCHAR(10) NOT NULL DEFAULT '',
  msg2_etc11 VARCHAR(20) NOT NULL DEFAULT '',
  msg2_etc17 VARCHAR(10) NOT NULL DEFAULT '',
  msg2_etc40 VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (msg2_auto),
  KEY ix_msg2 (msg2_jumin, msg2_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- registered rare/severe disease entries (자격확인내역), frmSprKicho.BasicMeasurements/.BookingList
CREATE TABLE IF NOT EXISTS nmsgdis (
  ndis_jumin VARBINARY(255) NOT NULL DEFAULT '',
  ndis_index VARCHAR(10) NOT NULL DEFAULT '',
  ndis_symd CHAR(8) NOT NULL DEFAULT '',
  ndis_eymd CHAR(8) NOT NULL DEFAULT '',
  ndis_specialkiho VARCHAR(10) NOT NULL DEFAULT '',
  ndis_gongsang VARCHAR(2) NOT NULL DEFAULT '',
  ndis_jongbl VARCHAR(2) NOT NULL DEFAULT '',
  ndis_number VARCHAR(30) NOT NULL DEFAULT '',
  ndis_skcode1 VARCHAR(10) NOT NULL DEFAULT '',
  ndis_skcode2 VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (ndis_jumin, ndis_index, ndis_symd, ndis_eymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- basic vitals (기초검사); only kc_chart/kc_ymd/kc_kctime are in the source, the rest is written by the missing KcData
CREATE TABLE IF NOT EXISTS kc (
  kc_chart VARCHAR(8) NOT NULL DEFAULT '',
  kc_ymd CHAR(8) NOT NULL DEFAULT '',
  kc_kctime VARCHAR(6) NOT NULL DEFAULT '',
  kc_kc1 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc1
  kc_kc2 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc2
  kc_kc3 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc3
  kc_kc4 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc4
  kc_kc5 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc5
  kc_kc6 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc6
  kc_kc7 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc7
  kc_kc8 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc8
  kc_kc9 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc9
  kc_kc10 VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred] spread column tag kc10
  kc_yuhyung VARCHAR(2) NOT NULL DEFAULT '',  -- [inferred]
  kc_username VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred]
  PRIMARY KEY (kc_chart, kc_ymd, kc_kctime)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- MediHome notification results (modEMRJupsu.vb:2074); other columns unknown
CREATE TABLE IF NOT EXISTS mhalimresult (
  mr_auto INT NOT NULL AUTO_INCREMENT,
  mr_sendyn VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (mr_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- [inferred table name] used only through the missing OptometryData (op_ columns from frmSprDaegi.ListLoad.vb:139, frmJinConv.vb:312)
CREATE TABLE IF NOT EXISTS optometry (
  op_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  op_chart VARCHAR(8) NOT NULL DEFAULT '',
  op_ymd CHAR(8) NOT NULL DEFAULT '',
  op_kind VARCHAR(50) NOT NULL DEFAULT '',
  op_dc VARCHAR(1) NOT NULL DEFAULT '',
  op_saup VARCHAR(2) NOT NULL DEFAULT '',
  op_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  op_upuser VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred]
  op_update CHAR(14) NOT NULL DEFAULT '',  -- [inferred]
  op_dcuser VARCHAR(20) NOT NULL DEFAULT '',  -- [inferred]
  op_dcdate CHAR(14) NOT NULL DEFAULT '',  -- [inferred]
  PRIMARY KEY (op_auto),
  KEY ix_op (op_chart, op_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- base list (BaseListData, clsBaseList.Seeks, modCommon.BaseListR): bl_gubun = group, bl_code = item, bl_myung = value. Groups: 실손보험청구
-- (IP, Port, ClwaitTime, CIGWdrive, CIcorpName), 검진실 (검진사용 Y, 검진기관기호, 자격확인API인증키, 검진API인증키1..4), 접수실 (접수구분 Y,
-- 예약구분), 접수구분 (the kinds, by code), EMR서식 (Web연동동의서서명사용연동 Y), KHealth (사용여부, 개인정보재동의), SocketDaemon (ID),
-- JS (codes BR/JW), 유형 / 종별 (code -> name for CodeMyungSeek)
CREATE TABLE IF NOT EXISTS baselist (
  bl_gubun VARCHAR(50) NOT NULL DEFAULT '',
  bl_code VARCHAR(50) NOT NULL DEFAULT '',
  bl_myung VARCHAR(255) NOT NULL DEFAULT '',
  PRIMARY KEY (bl_gubun, bl_code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- [inferred table name] EMR form list used through missing MRFormData (frmPIFormMake.FormListAndControls.vb:304-357)
CREATE TABLE IF NOT EXISTS mrform (
  mrf_code VARCHAR(10) NOT NULL DEFAULT '',
  mrf_name VARCHAR(100) NOT NULL DEFAULT '',
  mrf_eymd CHAR(8) NOT NULL DEFAULT '',
  mrf_file LONGBLOB NULL,  -- [inferred]
  mrf_xml LONGTEXT NULL,  -- [inferred]
  mrf_etc3 VARCHAR(100) NOT NULL DEFAULT '',  -- [inferred]
  mrf_etc6 VARCHAR(10) NOT NULL DEFAULT '',  -- option flags read by frmPIFormMake.FormListAndControls
  PRIMARY KEY (mrf_code)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- TEMPLATE for ch<YYYYMM> (orders per month, frmSprJiwon.vb:91). ch_gubun 03 test, 04 physio, 05 radiology
CREATE TABLE IF NOT EXISTS tpl_ch (
  ch_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  ch_ymd CHAR(8) NOT NULL DEFAULT '',
  ch_chart VARCHAR(8) NOT NULL DEFAULT '',
  ch_weibgu VARCHAR(1) NOT NULL DEFAULT '',
  ch_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  ch_gubun VARCHAR(2) NOT NULL DEFAULT '',
  ch_chk VARCHAR(1) NOT NULL DEFAULT '',
  ch_dc VARCHAR(1) NOT NULL DEFAULT '',
  ch_yscode VARCHAR(20) NOT NULL DEFAULT '',
  ch_myung VARCHAR(200) NOT NULL DEFAULT '',
  ch_ilto VARCHAR(10) NOT NULL DEFAULT '',
  ch_mcodegubun VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (ch_auto),
  KEY ix_ch (ch_ymd, ch_chart)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS ch202612 LIKE tpl_ch;

-- TEMPLATE for gd03/gd04/gd05 (support-room waiting lists, frmSprJiwon.vb:198)
CREATE TABLE IF NOT EXISTS tpl_gd (
  gd_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  gd_ymd CHAR(8) NOT NULL DEFAULT '',
  gd_time VARCHAR(6) NOT NULL DEFAULT '',
  gd_chart VARCHAR(8) NOT NULL DEFAULT '',
  gd_suname VARCHAR(50) NOT NULL DEFAULT '',
  gd_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  gd_sex VARCHAR(1) NOT NULL DEFAULT '',
  gd_nai VARCHAR(8) NOT NULL DEFAULT '',
  gd_weibgu VARCHAR(1) NOT NULL DEFAULT '',
  gd_chamgo VARCHAR(200) NOT NULL DEFAULT '',
  gd_username VARCHAR(20) NOT NULL DEFAULT '',
  gd_chk VARCHAR(1) NOT NULL DEFAULT '',
  gd_cymd CHAR(8) NOT NULL DEFAULT '',
  gd_dc VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (gd_auto),
  KEY ix_gd (gd_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS gd03 LIKE tpl_gd;
CREATE TABLE IF NOT EXISTS gd04 LIKE tpl_gd;
CREATE TABLE IF NOT EXISTS gd05 LIKE tpl_gd;

-- TEMPLATE for d<NNNNNNNN> / hd<NNNNNNNN> (treatment history per 1000 charts; templates 'history'/'hhistory'). dd_gubun B/D drugs, C diagnoses
CREATE TABLE IF NOT EXISTS tpl_dd (
  dd_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  dd_saup VARCHAR(2) NOT NULL DEFAULT '',
  dd_weibgu VARCHAR(1) NOT NULL DEFAULT '',
  dd_chart VARCHAR(8) NOT NULL DEFAULT '',
  dd_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  dd_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  dd_ymd CHAR(8) NOT NULL DEFAULT '',
  dd_chojae VARCHAR(2) NOT NULL DEFAULT '',
  dd_gubun VARCHAR(1) NOT NULL DEFAULT '',
  dd_code VARCHAR(20) NOT NULL DEFAULT '',
  dd_myung VARCHAR(200) NOT NULL DEFAULT '',
  dd_ilto VARCHAR(10) NOT NULL DEFAULT '',
  dd_chongto VARCHAR(10) NOT NULL DEFAULT '',
  dd_yewe VARCHAR(4) NOT NULL DEFAULT '',
  PRIMARY KEY (dd_auto),
  KEY ix_dd (dd_chart, dd_ymd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS d00001000 LIKE tpl_dd;
CREATE TABLE IF NOT EXISTS hd00001000 LIKE tpl_dd;

-- only created via TableCreate(myCon,"",DBDir,"birthinfolist") (modEMRJupsu.vb:297); never queried here
CREATE TABLE IF NOT EXISTS birthinfolist (
  bil_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred] structure unknown
  PRIMARY KEY (bil_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- only created via TableCreate when Setup199='Y' (modEMRJupsu.vb:291-292); never queried here
CREATE TABLE IF NOT EXISTS snbatch (
  snb_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred] structure unknown
  PRIMARY KEY (snb_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- templates TableCreate makes these from when start-up (KichoTableCreate) finds them missing
CREATE TABLE IF NOT EXISTS tpl_snbatch LIKE snbatch;
CREATE TABLE IF NOT EXISTS tpl_patientchecklist LIKE patientchecklist;
CREATE TABLE IF NOT EXISTS tpl_birthinfolist LIKE birthinfolist;

USE jinryo01;

-- TEMPLATE for <JinryoDir><Saup>.kb<YYYYMM> (prescriptions, read by modEMRJupsu.PrescriptionExist and frmSprSd.WaitingList GyobuQuery)
CREATE TABLE IF NOT EXISTS tpl_kb (
  kb_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  kb_saup VARCHAR(2) NOT NULL DEFAULT '',
  kb_weibgu VARCHAR(1) NOT NULL DEFAULT '',
  kb_chart VARCHAR(8) NOT NULL DEFAULT '',
  kb_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  kb_jinchal VARCHAR(2) NOT NULL DEFAULT '',
  kb_ymd CHAR(8) NOT NULL DEFAULT '',
  kb_dd VARCHAR(2) NOT NULL DEFAULT '',
  PRIMARY KEY (kb_auto),
  KEY ix_kb (kb_saup, kb_chart, kb_dd)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS kb202612 LIKE tpl_kb;

-- TEMPLATE for jr<YYYYMM> (treatments per month, counted in frmSprGunsu)
CREATE TABLE IF NOT EXISTS tpl_jr (
  jr_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  jr_dd VARCHAR(2) NOT NULL DEFAULT '',
  jr_weibgu VARCHAR(1) NOT NULL DEFAULT '',
  jr_dc VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (jr_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS jr202612 LIKE tpl_jr;

-- TEMPLATE for jy<YYYYMM> (treatment lines; jy_hcode '06' = PT, counted in frmSprGunsu)
CREATE TABLE IF NOT EXISTS tpl_jy (
  jy_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  jy_chart VARCHAR(8) NOT NULL DEFAULT '',
  jy_dd VARCHAR(2) NOT NULL DEFAULT '',
  jy_hcode VARCHAR(2) NOT NULL DEFAULT '',
  jy_dc VARCHAR(1) NOT NULL DEFAULT '',
  PRIMARY KEY (jy_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS jy202612 LIKE tpl_jy;

USE exam;

-- health-check person (from NHIS API INJUK rows); written by frmJupsu.ExamInfoSave
CREATE TABLE IF NOT EXISTS exam_injuk (
  ei_auto INT NOT NULL AUTO_INCREMENT,
  ei_yyyy VARCHAR(4) NOT NULL DEFAULT '',
  ei_name VARCHAR(50) NOT NULL DEFAULT '',
  ei_jumin VARCHAR(255) NOT NULL DEFAULT '',  -- HEX of Encryptsql (DecryptValue reads it)
  ei_birth CHAR(8) NOT NULL DEFAULT '',
  ei_sex VARCHAR(1) NOT NULL DEFAULT '',
  ei_chart VARCHAR(8) NOT NULL DEFAULT '',
  ei_jisa VARCHAR(100) NOT NULL DEFAULT '',
  ei_jungno VARCHAR(30) NOT NULL DEFAULT '',
  ei_gubun VARCHAR(100) NOT NULL DEFAULT '',
  ei_jindan_target VARCHAR(100) NOT NULL DEFAULT '',
  ei_health_center_name VARCHAR(100) NOT NULL DEFAULT '',
  ei_health_center_kiho VARCHAR(20) NOT NULL DEFAULT '',
  ei_searchdate VARCHAR(14) NOT NULL DEFAULT '',
  ei_zipcode VARCHAR(10) NOT NULL DEFAULT '',
  ei_juso VARCHAR(300) NOT NULL DEFAULT '',
  ei_detailjuso VARCHAR(300) NOT NULL DEFAULT '',
  ei_email VARCHAR(100) NOT NULL DEFAULT '',
  ei_phone VARCHAR(20) NOT NULL DEFAULT '',
  ei_mobile VARCHAR(20) NOT NULL DEFAULT '',
  ei_susin VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (ei_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- health-check reception; jd.jd_etc23 holds ej_auto
CREATE TABLE IF NOT EXISTS exam_jupsu (
  ej_auto INT NOT NULL AUTO_INCREMENT,
  ej_eiauto INT NOT NULL DEFAULT 0,
  ej_ymd CHAR(8) NOT NULL DEFAULT '',
  ej_state VARCHAR(20) NOT NULL DEFAULT '',
  ej_chart VARCHAR(8) NOT NULL DEFAULT '',
  ej_yuhyung VARCHAR(2) NOT NULL DEFAULT '',
  ej_jupsuyn VARCHAR(1) NOT NULL DEFAULT '',
  ej_inuser VARCHAR(20) NOT NULL DEFAULT '',
  ej_indate CHAR(14) NOT NULL DEFAULT '',
  ej_upuser VARCHAR(20) NOT NULL DEFAULT '',
  ej_update CHAR(14) NOT NULL DEFAULT '',
  ej_dc VARCHAR(1) NOT NULL DEFAULT '',
  ej_dcuser VARCHAR(20) NOT NULL DEFAULT '',
  ej_dcdate CHAR(14) NOT NULL DEFAULT '',
  PRIMARY KEY (ej_auto),
  KEY ix_ej (ej_ymd, ej_dc)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- health-check items per person (frmExamCheck.vb:218); only eg_eiauto is in the source
CREATE TABLE IF NOT EXISTS exam_gumjin (
  eg_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  eg_eiauto INT NOT NULL DEFAULT 0,
  eg_bz_yyyy VARCHAR(4) NOT NULL DEFAULT '',  -- [inferred] mirrors ExamGumjinRow
  eg_hc_tgt_pttn_cd VARCHAR(4) NOT NULL DEFAULT '',  -- [inferred]
  eg_hc_tgt_pttn_nm VARCHAR(100) NOT NULL DEFAULT '',  -- [inferred]
  eg_pyam_pay_pttn_cd VARCHAR(4) NOT NULL DEFAULT '',  -- [inferred]
  eg_sba_rat_cd VARCHAR(4) NOT NULL DEFAULT '',  -- [inferred]
  eg_sugumyn VARCHAR(1) NOT NULL DEFAULT '',  -- [inferred]
  eg_hc_fr_dt CHAR(8) NOT NULL DEFAULT '',  -- [inferred]
  eg_hc_to_dt CHAR(8) NOT NULL DEFAULT '',  -- [inferred]
  eg_limit_yn VARCHAR(1) NOT NULL DEFAULT '',  -- [inferred]
  eg_hsym_nm VARCHAR(100) NOT NULL DEFAULT '',  -- HSYM_NM and the target items A101..A109 that UserGumjinInfo shows
  eg_a101 VARCHAR(100) NOT NULL DEFAULT '', eg_a102 VARCHAR(100) NOT NULL DEFAULT '', eg_a103 VARCHAR(100) NOT NULL DEFAULT '',
  eg_a104 VARCHAR(100) NOT NULL DEFAULT '', eg_a105 VARCHAR(100) NOT NULL DEFAULT '', eg_a106 VARCHAR(100) NOT NULL DEFAULT '',
  eg_a107 VARCHAR(100) NOT NULL DEFAULT '', eg_a108 VARCHAR(100) NOT NULL DEFAULT '', eg_a109 VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (eg_auto),
  KEY ix_eg (eg_eiauto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- health-check history (SUGUM rows), one per exam_gumjin row in the same order (empty when none): read by position
CREATE TABLE IF NOT EXISTS exam_sugum (
  es_auto INT NOT NULL AUTO_INCREMENT,
  es_eiauto INT NOT NULL DEFAULT 0,
  es_hc_dt CHAR(8) NOT NULL DEFAULT '',  -- ExamSugumRow: WB_HC_DT, WB_PLC_TYPE, WB_HCC_NO, WB_HCC_NM, HC_KIND_CD
  es_plc_type VARCHAR(4) NOT NULL DEFAULT '',
  es_hcc_no VARCHAR(20) NOT NULL DEFAULT '',
  es_hcc_nm VARCHAR(100) NOT NULL DEFAULT '',
  es_hc_kind_cd VARCHAR(4) NOT NULL DEFAULT '',
  PRIMARY KEY (es_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- health-check orders (frmExamDaegi.vb:155)
CREATE TABLE IF NOT EXISTS exam_gumjinorder (
  go_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  go_ejauto INT NOT NULL DEFAULT 0,
  go_pttn_cd VARCHAR(4) NOT NULL DEFAULT '',  -- the screening kind ordered (HC_TGT_PTTN_CD); read by UserGumjinInfo
  go_dc VARCHAR(1) NOT NULL DEFAULT '',
  go_dcuser VARCHAR(20) NOT NULL DEFAULT '',
  go_dcdate CHAR(14) NOT NULL DEFAULT '',
  PRIMARY KEY (go_auto),
  KEY ix_go (go_ejauto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- health-check reservation link (frmExamDaegi.vb:174 DELETE ... WHERE ey_ykauto = n)
CREATE TABLE IF NOT EXISTS exam_yk (
  ey_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  ey_ykauto INT NOT NULL DEFAULT 0,
  PRIMARY KEY (ey_auto),
  KEY ix_ey (ey_ykauto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- templates for TableCreate at start-up (KichoTableCreate, when 검진사용)
CREATE TABLE IF NOT EXISTS tpl_exam_injuk LIKE exam_injuk;
CREATE TABLE IF NOT EXISTS tpl_exam_gumjin LIKE exam_gumjin;
CREATE TABLE IF NOT EXISTS tpl_exam_sugum LIKE exam_sugum;
CREATE TABLE IF NOT EXISTS tpl_exam_jupsu LIKE exam_jupsu;
CREATE TABLE IF NOT EXISTS tpl_exam_gumjinorder LIKE exam_gumjinorder;

USE examlog;

-- log copies written by MainForm.SaveExamLog(table, kind, auto, keycol): the row, then kind, user and time (no keys)
CREATE TABLE IF NOT EXISTS exam_injuklog SELECT t.*, 0 AS logkind, CAST('' AS CHAR(20)) AS loguser, CAST('' AS CHAR(14)) AS logtime FROM exam.exam_injuk t LIMIT 0;
CREATE TABLE IF NOT EXISTS exam_gumjinlog SELECT t.*, 0 AS logkind, CAST('' AS CHAR(20)) AS loguser, CAST('' AS CHAR(14)) AS logtime FROM exam.exam_gumjin t LIMIT 0;
CREATE TABLE IF NOT EXISTS exam_sugumlog SELECT t.*, 0 AS logkind, CAST('' AS CHAR(20)) AS loguser, CAST('' AS CHAR(14)) AS logtime FROM exam.exam_sugum t LIMIT 0;
CREATE TABLE IF NOT EXISTS exam_jupsulog SELECT t.*, 0 AS logkind, CAST('' AS CHAR(20)) AS loguser, CAST('' AS CHAR(14)) AS logtime FROM exam.exam_jupsu t LIMIT 0;
CREATE TABLE IF NOT EXISTS exam_gumjinorderlog SELECT t.*, 0 AS logkind, CAST('' AS CHAR(20)) AS loguser, CAST('' AS CHAR(14)) AS logtime FROM exam.exam_gumjinorder t LIMIT 0;
-- templates for TableCreate at start-up (KichoTableCreate, when 검진사용)
CREATE TABLE IF NOT EXISTS tpl_exam_injuklog LIKE exam_injuklog;
CREATE TABLE IF NOT EXISTS tpl_exam_gumjinlog LIKE exam_gumjinlog;
CREATE TABLE IF NOT EXISTS tpl_exam_sugumlog LIKE exam_sugumlog;
CREATE TABLE IF NOT EXISTS tpl_exam_jupsulog LIKE exam_jupsulog;
CREATE TABLE IF NOT EXISTS tpl_exam_gumjinorderlog LIKE exam_gumjinorderlog;

USE cpm;

-- the SMS relay database: REPLACE INTO smslist in modEMRJupsu.vb:1942
CREATE TABLE IF NOT EXISTS smslist (
  sms_auto INT NOT NULL AUTO_INCREMENT,  -- [inferred]
  sms_saupno VARCHAR(20) NOT NULL DEFAULT '',
  sms_daepyo VARCHAR(50) NOT NULL DEFAULT '',
  sms_sangho VARCHAR(100) NOT NULL DEFAULT '',
  sms_yoyangno VARCHAR(10) NOT NULL DEFAULT '',
  sms_branchno VARCHAR(20) NOT NULL DEFAULT '',
  sms_sendymd CHAR(14) NOT NULL DEFAULT '',
  sms_reserve VARCHAR(1) NOT NULL DEFAULT '',
  sms_chart VARCHAR(8) NOT NULL DEFAULT '',
  sms_name VARCHAR(50) NOT NULL DEFAULT '',
  sms_hptel VARCHAR(20) NOT NULL DEFAULT '',
  sms_dup INT NOT NULL DEFAULT 0,
  sms_msg TEXT NOT NULL DEFAULT '',
  sms_regymd CHAR(14) NOT NULL DEFAULT '',
  sms_sender VARCHAR(100) NOT NULL DEFAULT '',
  sms_sendtel VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (sms_auto)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

-- ---------------------------------------------------------------------
-- SQL Server (System.Data.SqlClient), NOT MariaDB: MSSQLConnection2(msCon, WSREC.Setup220,
-- WSREC.Setup221, id, pwd) with id,pwd = Split(WSREC.Setup222, ","), modEMRJupsu.vb:1845.
-- Statements use T-SQL GetDate() and CONVERT(datetime, '...', 21). For reference only:
-- CREATE TABLE MMS_MSG (MSGKEY INT IDENTITY PRIMARY KEY /*inferred*/, SUBJECT VARCHAR(40),
--   PHONE VARCHAR(20), CALLBACK VARCHAR(20), STATUS VARCHAR(2), REQDATE DATETIME, MSG VARCHAR(4000),
--   FILE_CNT INT, FILE_PATH1 VARCHAR(255), EXPIRETIME VARCHAR(10), id VARCHAR(20), etc1 VARCHAR(10), etc2 VARCHAR(100));
-- CREATE TABLE SC_TRAN (TR_NUM INT IDENTITY PRIMARY KEY /*inferred*/, TR_SENDDATE DATETIME, TR_ID VARCHAR(20),
--   TR_SENDSTAT VARCHAR(1), TR_MSGTYPE VARCHAR(1), TR_PHONE VARCHAR(20), TR_CALLBACK VARCHAR(20),
--   TR_MSG VARCHAR(160), TR_ETC1 VARCHAR(10), TR_ETC2 VARCHAR(100));
-- ---------------------------------------------------------------------
