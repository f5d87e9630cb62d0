-- Stand-in for the clinic program's MySQL schema (not available here): the tables gardeBex reads
-- or writes, with the columns its SQL names, in their plainest working form (MariaDB).
-- Dates are yyyyMMdd text as the code compares them; every text column defaults to '' because the
-- code filters with <> '1' and concatenates values.
--
-- Databases:  clinic   (WSREC.DBDir)      main clinic tables
--             jinryo01 (WSREC.JinryoDir & "01")  monthly jrYYYYMM / jyYYYYMM / jsYYYYMM, made LIKE *_template
--             han01    (WSREC.MisDir & "01")     the same for a hanbang business
--             test     scratch: the module drops and creates dmlist / codelist itself
--             cpm      SMS center copy (table smslist), reached by Server2Con
--
-- Not here: dm, smsautosend, endo, kakaobiztemplate, kakaobizmsglist (the module creates them through
-- TableCreate / TableExist(...,True) before reading them). brsmslist, smsmsg, smsyj and yk are also in
-- the module's TableCreate lists but are read before that (from the CRM window: 미전송리스트, 메세지등록,
-- 카카오비즈 code lists, 예약환자), so they are defined here; TableCreate must leave existing tables alone.

CREATE DATABASE IF NOT EXISTS clinic   DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS jinryo01 DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS han01    DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS test     DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS cpm      DEFAULT CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;

USE clinic;

-- patient master
CREATE TABLE IF NOT EXISTS wj (
  wj_chart    CHAR(8)      NOT NULL,
  wj_suname   VARCHAR(20)  NOT NULL DEFAULT '',
  wj_jumin    VARCHAR(64)  NOT NULL DEFAULT '',   -- resident number as Encryptsql/Decryptsql keep it
  wj_enctype  VARCHAR(2)   NOT NULL DEFAULT '',
  wj_sex      CHAR(1)      NOT NULL DEFAULT '',   -- 'M' / 'F'
  wj_birthday CHAR(8)      NOT NULL DEFAULT '',
  wj_tel      VARCHAR(16)  NOT NULL DEFAULT '',
  wj_hptel    VARCHAR(16)  NOT NULL DEFAULT '',
  wj_email    VARCHAR(50)  NOT NULL DEFAULT '',
  wj_post     VARCHAR(6)   NOT NULL DEFAULT '',
  wj_juso     VARCHAR(100) NOT NULL DEFAULT '',
  wj_bunji    VARCHAR(100) NOT NULL DEFAULT '',
  wj_fymd     CHAR(8)      NOT NULL DEFAULT '',   -- first visit
  wj_lymd     CHAR(8)      NOT NULL DEFAULT '',   -- last visit
  wj_jinchal  CHAR(2)      NOT NULL DEFAULT '',
  wj_etc5     CHAR(1)      NOT NULL DEFAULT '',   -- '1' = never send
  PRIMARY KEY (wj_chart),
  KEY (wj_suname)
);

-- insurance per patient
CREATE TABLE IF NOT EXISTS bh (
  bh_chart    CHAR(8)     NOT NULL,
  bh_chymd    CHAR(8)     NOT NULL DEFAULT '',
  bh_yuhyung  CHAR(2)     NOT NULL DEFAULT '',
  bh_piboname VARCHAR(20) NOT NULL DEFAULT '',
  bh_etc1     VARCHAR(30) NOT NULL DEFAULT '',
  PRIMARY KEY (bh_chart, bh_chymd)
);

-- guardians
CREATE TABLE IF NOT EXISTS bohojalist (
  bo_chart CHAR(8)     NOT NULL,
  bo_sms   CHAR(1)     NOT NULL DEFAULT '',      -- '1' = send to the guardian
  bo_tel   VARCHAR(16) NOT NULL DEFAULT '',
  PRIMARY KEY (bo_chart)
);

-- bookings
CREATE TABLE IF NOT EXISTS yk (
  yk_chart     CHAR(8)     NOT NULL,
  yk_suname    VARCHAR(20) NOT NULL DEFAULT '',
  yk_ykymd     CHAR(8)     NOT NULL DEFAULT '',
  yk_yktime    CHAR(6)     NOT NULL DEFAULT '',  -- HHmmss
  yk_sayugubun VARCHAR(2)  NOT NULL DEFAULT '',
  yk_gubun     CHAR(1)     NOT NULL DEFAULT '',  -- '1'..'4'
  yk_jinchal   CHAR(2)     NOT NULL DEFAULT '',
  yk_dc        CHAR(1)     NOT NULL DEFAULT '',  -- '1' = cancelled
  PRIMARY KEY (yk_chart, yk_ykymd, yk_yktime)
);

-- vaccinations
CREATE TABLE IF NOT EXISTS irinfo (
  Chart CHAR(8) NOT NULL,
  jDate CHAR(8) NOT NULL DEFAULT '',
  PRIMARY KEY (Chart, jDate)
);

-- vaccination schedule (YebangFind)
CREATE TABLE IF NOT EXISTS ye (
  ye_mcode VARCHAR(4) NOT NULL,
  ye_chasu VARCHAR(2) NOT NULL DEFAULT '',
  ye_sterm VARCHAR(4) NOT NULL DEFAULT '',
  ye_eterm VARCHAR(4) NOT NULL DEFAULT '',
  ye_danwi VARCHAR(4) NOT NULL DEFAULT '',
  PRIMARY KEY (ye_mcode, ye_chasu)
);

-- admissions
CREATE TABLE IF NOT EXISTS it (
  it_chart   CHAR(8) NOT NULL,
  it_saup    CHAR(2) NOT NULL DEFAULT '',
  it_ibymd   CHAR(8) NOT NULL DEFAULT '',
  it_teymd   CHAR(8) NOT NULL DEFAULT '',        -- '99999999' while still admitted
  it_jinchal CHAR(2) NOT NULL DEFAULT '',
  PRIMARY KEY (it_chart, it_ibymd)
);

CREATE TABLE IF NOT EXISTS ich (
  ch_chart    CHAR(8) NOT NULL,
  ch_ibymd    CHAR(8) NOT NULL DEFAULT '',
  ch_gubun    CHAR(1) NOT NULL DEFAULT '',       -- '0' / '1' / '2'
  ch_startymd CHAR(8) NOT NULL DEFAULT '',
  ch_endymd   CHAR(8) NOT NULL DEFAULT '',
  PRIMARY KEY (ch_chart, ch_ibymd, ch_startymd)
);

-- postcodes
CREATE TABLE IF NOT EXISTS pt (
  pt_post  VARCHAR(6)   NOT NULL,
  pt_myung VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (pt_post)
);

CREATE TABLE IF NOT EXISTS doctor (
  doctor_saup   CHAR(2)     NOT NULL,
  doctor_code   CHAR(2)     NOT NULL,
  doctor_myung  VARCHAR(20) NOT NULL DEFAULT '',
  doctor_ymd    CHAR(8)     NOT NULL DEFAULT '',
  doctor_jungji VARCHAR(8)  NOT NULL DEFAULT '',
  PRIMARY KEY (doctor_saup, doctor_code, doctor_ymd)
);

-- code table: group(2) + item(2)
CREATE TABLE IF NOT EXISTS kt (
  kt_code  CHAR(4)     NOT NULL,
  kt_myung VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (kt_code)
);

-- diagnosis codes (western / hanbang)
CREATE TABLE IF NOT EXISTS sk (
  sk_code     VARCHAR(10)  NOT NULL,
  sk_ymd      CHAR(8)      NOT NULL DEFAULT '',
  sk_kormyung VARCHAR(200) NOT NULL DEFAULT '',
  sk_kwamok   VARCHAR(2)   NOT NULL DEFAULT '',
  PRIMARY KEY (sk_code, sk_ymd)
);
CREATE TABLE IF NOT EXISTS hsk LIKE sk;

-- fee / drug codes (western / hanbang)
CREATE TABLE IF NOT EXISTS jk (
  jk_code     VARCHAR(10)  NOT NULL,
  jk_ymd      CHAR(8)      NOT NULL DEFAULT '',
  jk_kormyung VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (jk_code, jk_ymd)
);
CREATE TABLE IF NOT EXISTS hjk LIKE jk;

-- user codes with their fee-code names (read with jk_ column names)
CREATE TABLE IF NOT EXISTS yj (
  ys_code     VARCHAR(10)  NOT NULL,
  jk_ycode    VARCHAR(10)  NOT NULL DEFAULT '',
  jk_kormyung VARCHAR(200) NOT NULL DEFAULT '',
  ys_hcode    CHAR(2)      NOT NULL DEFAULT '',  -- '08' surgery, '09' tests
  ys_mcode    CHAR(2)      NOT NULL DEFAULT '',
  ys_yakgu    CHAR(1)      NOT NULL DEFAULT '',
  ys_bunryu   VARCHAR(4)   NOT NULL DEFAULT '',
  PRIMARY KEY (ys_code)
);

-- settings: su_kwamok '00' = whole clinic, 'NN' = business; su_no '003' sender name,
-- '008' sender number, '158' = Setup219 (SMS site: "..Y,<n>,<site no>", the site number third)
CREATE TABLE IF NOT EXISTS setup (
  su_kwamok CHAR(2)      NOT NULL,
  su_no     CHAR(3)      NOT NULL,
  su_value  VARCHAR(200) NOT NULL DEFAULT '',
  PRIMARY KEY (su_kwamok, su_no)
);

-- consent to the use of personal information
CREATE TABLE IF NOT EXISTS piinformation (
  pi_jumin VARCHAR(64) NOT NULL,
  pi_ymd   CHAR(8)     NOT NULL DEFAULT '',
  pi_chk2  CHAR(1)     NOT NULL DEFAULT '',      -- 'T' = agreed
  PRIMARY KEY (pi_jumin)
);

-- SMS send list (also in the module's TableCreate list)
CREATE TABLE IF NOT EXISTS brsmslist (
  sms_auto    INT NOT NULL AUTO_INCREMENT,
  sms_saup    CHAR(2)     NOT NULL DEFAULT '',
  sms_num     INT         NOT NULL DEFAULT 0,    -- batch number of the day
  sms_jogun   CHAR(2)     NOT NULL DEFAULT '',
  sms_jogun1  CHAR(2)     NOT NULL DEFAULT '',
  sms_sendymd CHAR(14)    NOT NULL DEFAULT '',   -- yyyyMMddHHmmss
  sms_reserve CHAR(1)     NOT NULL DEFAULT '',   -- '1' now, '2' reserved
  sms_chart   VARCHAR(8)  NOT NULL DEFAULT '',
  sms_name    VARCHAR(30) NOT NULL DEFAULT '',
  sms_hptel   VARCHAR(16) NOT NULL DEFAULT '',
  sms_dup     INT         NOT NULL DEFAULT 0,
  sms_msg     TEXT        NOT NULL DEFAULT '',
  sms_regymd  DATETIME    NULL,                  -- written as yyyyMMddHHmmss, read with DATE_FORMAT
  sms_sender  VARCHAR(30) NOT NULL DEFAULT '',
  sms_sendtel VARCHAR(16) NOT NULL DEFAULT '',
  sms_click   CHAR(1)     NOT NULL DEFAULT '',   -- T/R/Y/E/N/D
  sms_center  CHAR(1)     NOT NULL DEFAULT '',
  sms_etc1    VARCHAR(20) NOT NULL DEFAULT '',   -- cancel time
  PRIMARY KEY (sms_auto)
);

-- SMS templates (also in the module's TableCreate list)
CREATE TABLE IF NOT EXISTS smsmsg (
  msg_code    VARCHAR(5)  NOT NULL,
  msg_myung   VARCHAR(50) NOT NULL DEFAULT '',
  msg_message TEXT        NOT NULL DEFAULT '',
  msg_default CHAR(1)     NOT NULL DEFAULT '0',
  PRIMARY KEY (msg_code)
);

-- SMS surgery/test codes (also in the module's TableCreate list, as "SMSyj")
CREATE TABLE IF NOT EXISTS smsyj (
  sms_yscode VARCHAR(10)  NOT NULL,
  sms_myung  VARCHAR(100) NOT NULL DEFAULT '',
  sms_hcode  CHAR(2)      NOT NULL DEFAULT '',
  sms_mcode  CHAR(2)      NOT NULL DEFAULT '',
  PRIMARY KEY (sms_yscode)
);

-- monthly visit tables: the library stand-in makes jrYYYYMM etc. with CREATE TABLE ... LIKE <kind>_template
USE jinryo01;
CREATE TABLE IF NOT EXISTS jr_template (
  jr_auto    INT NOT NULL AUTO_INCREMENT,
  jr_chart   CHAR(8) NOT NULL DEFAULT '',
  jr_saup    CHAR(2) NOT NULL DEFAULT '',
  jr_ymd     CHAR(8) NOT NULL DEFAULT '',
  jr_dd      CHAR(2) NOT NULL DEFAULT '',
  jr_weibgu  CHAR(1) NOT NULL DEFAULT '',        -- '1' inpatient, '2' outpatient
  jr_yuhyung CHAR(2) NOT NULL DEFAULT '',
  jr_jinchal CHAR(2) NOT NULL DEFAULT '',
  jr_chojae  CHAR(1) NOT NULL DEFAULT '',        -- 'B' / 'C' ...
  PRIMARY KEY (jr_auto),
  KEY (jr_chart), KEY (jr_ymd)
);
CREATE TABLE IF NOT EXISTS jy_template (
  jy_auto    INT NOT NULL AUTO_INCREMENT,
  jy_jrauto  INT NOT NULL DEFAULT 0,             -- jr_auto of the visit
  jy_chart   CHAR(8)     NOT NULL DEFAULT '',
  jy_saup    CHAR(2)     NOT NULL DEFAULT '',
  jy_ymd     CHAR(8)     NOT NULL DEFAULT '',
  jy_dd      CHAR(2)     NOT NULL DEFAULT '',
  jy_weibgu  CHAR(1)     NOT NULL DEFAULT '',
  jy_yuhyung CHAR(2)     NOT NULL DEFAULT '',
  jy_jinchal CHAR(2)     NOT NULL DEFAULT '',
  jy_hcode   CHAR(2)     NOT NULL DEFAULT '',    -- '08' surgery, '09' tests
  jy_yscode  VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (jy_auto),
  KEY (jy_chart), KEY (jy_jrauto)
);
CREATE TABLE IF NOT EXISTS js_template (
  js_auto    INT NOT NULL AUTO_INCREMENT,
  js_chart   CHAR(8)     NOT NULL DEFAULT '',
  js_saup    CHAR(2)     NOT NULL DEFAULT '',
  js_ymd     CHAR(8)     NOT NULL DEFAULT '',
  js_dd      CHAR(2)     NOT NULL DEFAULT '',
  js_weibgu  CHAR(1)     NOT NULL DEFAULT '',
  js_yuhyung CHAR(2)     NOT NULL DEFAULT '',
  js_jinchal CHAR(2)     NOT NULL DEFAULT '',
  js_skcode  VARCHAR(10) NOT NULL DEFAULT '',
  PRIMARY KEY (js_auto),
  KEY (js_chart)
);

USE han01;
CREATE TABLE IF NOT EXISTS jr_template LIKE jinryo01.jr_template;
CREATE TABLE IF NOT EXISTS jy_template LIKE jinryo01.jy_template;
CREATE TABLE IF NOT EXISTS js_template LIKE jinryo01.js_template;

-- SMS center copy of every message (REPLACE INTO smslist in Server2Con's database "cpm")
USE cpm;
CREATE TABLE IF NOT EXISTS smslist (
  sms_auto     INT NOT NULL AUTO_INCREMENT,
  sms_saupno   VARCHAR(12)  NOT NULL DEFAULT '',
  sms_daepyo   VARCHAR(30)  NOT NULL DEFAULT '',
  sms_sangho   VARCHAR(60)  NOT NULL DEFAULT '',
  sms_yoyangno VARCHAR(12)  NOT NULL DEFAULT '',
  sms_branchno VARCHAR(12)  NOT NULL DEFAULT '',
  sms_sendymd  CHAR(14)     NOT NULL DEFAULT '',
  sms_reserve  CHAR(1)      NOT NULL DEFAULT '',
  sms_chart    VARCHAR(8)   NOT NULL DEFAULT '',
  sms_name     VARCHAR(30)  NOT NULL DEFAULT '',
  sms_hptel    VARCHAR(16)  NOT NULL DEFAULT '',
  sms_dup      INT          NOT NULL DEFAULT 0,
  sms_msg      TEXT         NOT NULL DEFAULT '',
  sms_regymd   CHAR(14)     NOT NULL DEFAULT '',
  sms_sender   VARCHAR(30)  NOT NULL DEFAULT '',
  sms_sendtel  VARCHAR(16)  NOT NULL DEFAULT '',
  PRIMARY KEY (sms_auto)
);
