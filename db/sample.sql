-- Stand-in for a clinic's data (not available here): a few rows a person would have, loaded once
-- by stubs/mariadb.sh after schema.sql. Rows that depend on today's date are in today.sql.
-- Resident numbers are kept plain (wj_enctype '0'): the common library stand-in's
-- Encryptsql/Decryptsql/DecryptValue pass such values through.
USE clinic;

INSERT IGNORE INTO wj (wj_chart, wj_suname, wj_jumin, wj_enctype, wj_sex, wj_birthday, wj_tel, wj_hptel,
                       wj_email, wj_post, wj_juso, wj_bunji, wj_fymd, wj_lymd, wj_jinchal, wj_etc5) VALUES
('00000001', '홍길동', '8001011234567', '0', 'M', '19800101', '02-555-0001', '010-1234-0001',
 'hong@example.com', '135080', '서울 강남구 역삼동', '123-4', '20190315', '20240110', '01', ''),
('00000002', '김영희', '8505052234567', '0', 'F', '19850505', '02-555-0002', '010-1234-0002',
 'kim@example.com', '135080', '서울 강남구 역삼동', '45-6 101호', '20200702', '20240115', '01', ''),
('00000003', '이철수', '6212121234567', '0', 'M', '19621212', '031-555-0003', '010-1234-0003',
 '', '463400', '경기 성남시 분당구 정자동', '7', '20180120', '20240105', '02', ''),
('00000004', '박민지', '1503034234567', '0', 'F', '20150303', '051-555-0004', '',
 '', '612020', '부산 해운대구 우동', '88', '20210911', '20240112', '01', ''),
('00000005', '최수진', '9907072234567', '0', 'F', '19990707', '', '010-1234-0005',
 'choi@example.com', '06236', '서울 강남구 테헤란로', '152', DATE_FORMAT(CURDATE(), '%Y%m%d'),
 DATE_FORMAT(CURDATE(), '%Y%m%d'), '02', '');

INSERT IGNORE INTO bh (bh_chart, bh_chymd, bh_yuhyung, bh_piboname, bh_etc1) VALUES
('00000001', '20190315', '04', '홍길동', '01'),
('00000002', '20200702', '04', '김철호', '01'),
('00000003', '20180120', '07', '이철수', '02'),
('00000004', '20210911', '04', '박준호', '01'),
('00000005', '20240101', '04', '최수진', '01');

-- guardian of the child patient 00000004 gets her messages
INSERT IGNORE INTO bohojalist (bo_chart, bo_sms, bo_tel) VALUES ('00000004', '1', '010-5555-0004');

INSERT IGNORE INTO pt (pt_post, pt_myung) VALUES
('135080', '서울 강남구 역삼동'),
('135081', '서울 강남구 역삼1동'),
('463400', '경기 성남시 분당구 정자동'),
('612020', '부산 해운대구 우동'),
('06236', '서울 강남구 테헤란로');

INSERT IGNORE INTO doctor (doctor_saup, doctor_code, doctor_myung, doctor_ymd, doctor_jungji) VALUES
('01', '01', '김의사', '20180101', ''),
('01', '02', '이의사', '20180101', '');

INSERT IGNORE INTO kt (kt_code, kt_myung) VALUES
('0100', '진찰료'), ('0800', '수술'), ('0900', '검사'), ('1300', '예방접종'),
('1301', '인플루엔자'), ('1302', 'B형간염'),
('2200', 'DM대상'), ('2201', '일반고객'), ('2202', '우수고객'), ('2203', '개인사업자'),
('4100', '호칭'), ('4101', '님'), ('4102', '고객님');

INSERT IGNORE INTO sk (sk_code, sk_ymd, sk_kormyung, sk_kwamok) VALUES
('J00', '20160101', '급성 비인두염[감기]', '01'),
('M545', '20160101', '요통', '01'),
('K297', '20160101', '상세불명의 위염', '01');
INSERT IGNORE INTO hsk (sk_code, sk_ymd, sk_kormyung, sk_kwamok) VALUES
('U200', '20160101', '한방 요통', '80');

INSERT IGNORE INTO jk (jk_code, jk_ymd, jk_kormyung) VALUES
('AA154', '20160101', '초진진찰료'),
('AA254', '20160101', '재진진찰료'),
('S0001', '20160101', '충수절제술'),
('L0001', '20160101', '일반혈액검사');
INSERT IGNORE INTO hjk (jk_code, jk_ymd, jk_kormyung) VALUES
('40011', '20160101', '침술');

INSERT IGNORE INTO yj (ys_code, jk_ycode, jk_kormyung, ys_hcode, ys_mcode, ys_yakgu, ys_bunryu) VALUES
('S0001', 'S0001', '충수절제술', '08', '01', '1', '08'),
('L0001', 'L0001', '일반혈액검사', '09', '01', '1', '09'),
('V0001', 'V0001', '인플루엔자 백신', '13', '01', '3', '13');

INSERT IGNORE INTO ye (ye_mcode, ye_chasu, ye_sterm, ye_eterm, ye_danwi) VALUES
('01', '1', '0', '0', '개월'), ('01', '2', '1', '2', '개월');

INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES
('00', '158', '01Y,1,1234567'),
('01', '003', '샘플의원'),
('01', '008', '0212345678');

INSERT IGNORE INTO piinformation (pi_jumin, pi_ymd, pi_chk2) VALUES
('8001011234567', '20190315', 'T'),
('8505052234567', '20200702', 'T'),
('6212121234567', '20180120', 'T'),
('1503034234567', '20210911', 'T'),
('9907072234567', '20240101', 'T');

INSERT IGNORE INTO smsmsg (msg_code, msg_myung, msg_message, msg_default) VALUES
('00001', '기본인사', '안녕하세요. 샘플의원입니다.', '1'),
('00002', '예약안내', '내일 예약이 있습니다. 샘플의원', '0');

INSERT IGNORE INTO smsyj (sms_yscode, sms_myung, sms_hcode, sms_mcode) VALUES
('S0001', '충수절제술', '08', '01'),
('L0001', '일반혈액검사', '09', '01');
