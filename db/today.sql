-- Stand-in for a clinic's daily data (not available here): run by stubs/mariadb.sh on every start.
-- Makes this month's jrYYYYMM / jyYYYYMM / jsYYYYMM in jinryo01 (LIKE the templates) and, once per
-- day, today's visits with their orders and diagnoses, plus bookings, a vaccination and an admission
-- dated from today. Idempotent.
SET @ymd = DATE_FORMAT(CURDATE(), '%Y%m%d');
SET @ym  = DATE_FORMAT(CURDATE(), '%Y%m');
SET @dd  = DATE_FORMAT(CURDATE(), '%d');
SET @m1  = CONCAT(@ym, '01');
SET @jr = CONCAT('jinryo01.jr', @ym);
SET @jy = CONCAT('jinryo01.jy', @ym);
SET @js = CONCAT('jinryo01.js', @ym);

SET @s = CONCAT('CREATE TABLE IF NOT EXISTS ', @jr, ' LIKE jinryo01.jr_template');
PREPARE st FROM @s; EXECUTE st; DEALLOCATE PREPARE st;
SET @s = CONCAT('CREATE TABLE IF NOT EXISTS ', @jy, ' LIKE jinryo01.jy_template');
PREPARE st FROM @s; EXECUTE st; DEALLOCATE PREPARE st;
SET @s = CONCAT('CREATE TABLE IF NOT EXISTS ', @js, ' LIKE jinryo01.js_template');
PREPARE st FROM @s; EXECUTE st; DEALLOCATE PREPARE st;

-- today's visits (01 doctor, '2' outpatient; 00000003 inpatient)
SET @s = CONCAT('INSERT INTO ', @jr, ' (jr_chart, jr_saup, jr_ymd, jr_dd, jr_weibgu, jr_yuhyung, jr_jinchal, jr_chojae) ',
  'SELECT v.* FROM (',
  ' SELECT ''00000001'' c, ''01'' s, ? y, ? d, ''2'' w, ''04'' u, ''01'' j, ''C'' o',
  ' UNION ALL SELECT ''00000002'', ''01'', ?, ?, ''2'', ''04'', ''01'', ''B''',
  ' UNION ALL SELECT ''00000003'', ''01'', ?, ?, ''1'', ''07'', ''02'', ''C''',
  ' UNION ALL SELECT ''00000004'', ''01'', ?, ?, ''2'', ''04'', ''01'', ''C''',
  ' UNION ALL SELECT ''00000005'', ''01'', ?, ?, ''2'', ''04'', ''02'', ''B''',
  ') v WHERE NOT EXISTS (SELECT 1 FROM ', @jr, ' WHERE jr_ymd = ?)');
PREPARE st FROM @s;
EXECUTE st USING @ymd, @dd, @ymd, @dd, @ymd, @dd, @ymd, @dd, @ymd, @dd, @ymd;
DEALLOCATE PREPARE st;

-- orders of today's visits: fee codes (jk), surgery '08' and tests '09' (smsyj / yj codes)
SET @s = CONCAT('INSERT INTO ', @jy, ' (jy_jrauto, jy_chart, jy_saup, jy_ymd, jy_dd, jy_weibgu, jy_yuhyung, jy_jinchal, jy_hcode, jy_yscode) ',
  'SELECT r.jr_auto, r.jr_chart, r.jr_saup, r.jr_ymd, r.jr_dd, r.jr_weibgu, r.jr_yuhyung, r.jr_jinchal, o.h, o.y FROM ', @jr, ' r JOIN (',
  ' SELECT ''00000001'' c, ''01'' h, ''AA254'' y',
  ' UNION ALL SELECT ''00000001'', ''08'', ''S0001''',
  ' UNION ALL SELECT ''00000002'', ''01'', ''AA154''',
  ' UNION ALL SELECT ''00000002'', ''09'', ''L0001''',
  ' UNION ALL SELECT ''00000004'', ''01'', ''AA254''',
  ' UNION ALL SELECT ''00000005'', ''09'', ''L0001''',
  ') o ON o.c = r.jr_chart WHERE r.jr_ymd = ? AND NOT EXISTS (SELECT 1 FROM ', @jy, ' WHERE jy_ymd = ?)');
PREPARE st FROM @s; EXECUTE st USING @ymd, @ymd; DEALLOCATE PREPARE st;

-- diagnoses of today's visits
SET @s = CONCAT('INSERT INTO ', @js, ' (js_chart, js_saup, js_ymd, js_dd, js_weibgu, js_yuhyung, js_jinchal, js_skcode) ',
  'SELECT r.jr_chart, r.jr_saup, r.jr_ymd, r.jr_dd, r.jr_weibgu, r.jr_yuhyung, r.jr_jinchal, o.k FROM ', @jr, ' r JOIN (',
  ' SELECT ''00000001'' c, ''J00'' k',
  ' UNION ALL SELECT ''00000002'', ''M545''',
  ' UNION ALL SELECT ''00000003'', ''K297''',
  ' UNION ALL SELECT ''00000004'', ''J00''',
  ') o ON o.c = r.jr_chart WHERE r.jr_ymd = ? AND NOT EXISTS (SELECT 1 FROM ', @js, ' WHERE js_ymd = ?)');
PREPARE st FROM @s; EXECUTE st USING @ymd, @ymd; DEALLOCATE PREPARE st;

USE clinic;
-- bookings: today, tomorrow, in two days
INSERT IGNORE INTO yk (yk_chart, yk_suname, yk_ykymd, yk_yktime, yk_sayugubun, yk_gubun, yk_jinchal, yk_dc) VALUES
('00000002', '김영희', @ymd, '140000', '01', '1', '01', ''),
('00000001', '홍길동', DATE_FORMAT(CURDATE() + INTERVAL 1 DAY, '%Y%m%d'), '103000', '01', '1', '01', ''),
('00000005', '최수진', DATE_FORMAT(CURDATE() + INTERVAL 2 DAY, '%Y%m%d'), '093000', '02', '2', '02', '');
-- a vaccination today
INSERT IGNORE INTO irinfo (Chart, jDate) VALUES ('00000004', @ymd);
-- 00000003 admitted on the 1st of this month, still in
INSERT IGNORE INTO it (it_chart, it_saup, it_ibymd, it_teymd, it_jinchal) VALUES ('00000003', '01', @m1, '99999999', '02');
INSERT IGNORE INTO ich (ch_chart, ch_ibymd, ch_gubun, ch_startymd, ch_endymd) VALUES ('00000003', @m1, '0', @m1, '');
