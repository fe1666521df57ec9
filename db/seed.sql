-- talteVio: the plainest seed data that starting the program needs (load after schema.sql).
SET NAMES utf8mb4;
USE cs2002;

-- modCommon.SetupLoad (issue 5): the resident-number key and encryption type, the jinryo schema prefix, inpatient care
-- (IbwonYn: frmSprIt lists admission waits), site 01,
-- and a user allowed to open 접수실 (authReadFromID).
INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES
  ('00', 'EncKey', 'talteVio-dev-key'), ('00', '237', '1'), ('00', 'JinryoDir', 'jinryo'), ('00', 'IbwonYn', 'Y'),
  ('01', 'SangHo', '예시의원'), ('01', 'Yoyangno', '12345678');
INSERT IGNORE INTO member (user_id, user_name, user_part) VALUES ('admin', '관리자', '');
INSERT IGNORE INTO userauth (ua_id, ua_program, ua_run, ua_insert, ua_update, ua_delete, ua_print) VALUES ('admin', '접수실', '1', '1', '1', '1', '1');

-- issue 7 (frmJupsu run): consulting rooms (진료실) for cmbJinchal, the per-room waiting sheets and JinchalSaupSeek.
INSERT IGNORE INTO doctor (doctor_code, doctor_ymd, doctor_myung, doctor_saup, doctor_kwamok, doctor_jungji) VALUES
  ('01', '20200101', '김내과', '01', '01', ''), ('02', '20200101', '이소아', '01', '11', '');
