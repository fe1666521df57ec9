-- talteVio: the plainest seed data that starting the program needs (load after schema.sql).
SET NAMES utf8mb4;
USE cs2002;

-- modCommon.SetupLoad: the resident-number key and encryption type, the jinryo schema prefix, inpatient care
-- (IbwonYn: frmSprIt lists admission waits), site 01,
-- and a user allowed to open 접수실 (authReadFromID).
INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES
  ('00', 'EncKey', 'talteVio-dev-key'), ('00', '237', '1'), ('00', 'JinryoDir', 'jinryo'), ('00', 'IbwonYn', 'Y'),
  ('01', 'SangHo', '예시의원'), ('01', 'Yoyangno', '12345678');
INSERT IGNORE INTO member (user_id, user_name, user_part) VALUES ('admin', '관리자', '');
INSERT IGNORE INTO userauth (ua_id, ua_program, ua_run, ua_insert, ua_update, ua_delete, ua_print) VALUES ('admin', '접수실', '1', '1', '1', '1', '1');

-- frmJupsu: consulting rooms (진료실) for cmbJinchal, the per-room waiting sheets and JinchalSaupSeek.
INSERT IGNORE INTO doctor (doctor_code, doctor_ymd, doctor_myung, doctor_saup, doctor_kwamok, doctor_jungji) VALUES
  ('01', '20200101', '김내과', '01', '01', ''), ('02', '20200101', '이소아', '01', '11', '');

-- the consent template (ilbanform gubun 100, code 0000000001, version 1) as the designer frmPIFormMake saves it:
-- form_form the sheet in the Spread stand-in's file format, form_xml the CS* fields at their cells.
INSERT IGNORE INTO ilbanform (form_gubun, form_code, form_myung, form_dup, form_symd, form_form, form_xml, form_inuser) VALUES ('100', '0000000001', '개인정보 동의', 1, '20200101',
'<Spread active="0"><Sheet name="Sheet1" rows="11" cols="6" hdrRows="1" rhCols="1" colHdr="false" rowHdr="false" protect="false" mode="0" visible="true" rowH="26" colW="110" hgrid="0" vgrid="0" gridColor="-2894893" gray="-1">
<Row i="1" h="40" visible="true" pageBreak="false"/><Row i="8" h="80" visible="true" pageBreak="false"/>
<Cell a="d" r="1" c="1" vt="s" cs="4" font="Gulim|14|1"><V>개인정보 수집·이용 동의서</V></Cell>
<Cell a="d" r="3" c="1" vt="s"><V>성명</V></Cell><Cell a="d" r="4" c="1" vt="s"><V>개인정보 수집·이용 동의</V></Cell>
<Cell a="d" r="5" c="1" vt="s"><V>마케팅 활용 동의</V></Cell><Cell a="d" r="6" c="1" vt="s"><V>작성일 (년 월 일)</V></Cell>
<Cell a="d" r="7" c="1" vt="s"><V>요양기관</V></Cell><Cell a="d" r="8" c="1" vt="s"><V>서명</V></Cell><Cell a="d" r="9" c="1" vt="s"><V>차트번호</V></Cell>
</Sheet></Spread>',
'<?xml version="1.0" encoding="ks_c_5601-1987"?><F0000000001><CSPIINFOTEXT1 Name="CSPIINFOTEXT1" Type="TEXT" InputType="TEXT" Value="" Row="3" Col="2" Size="20"/><CSPIINFOCHECK1 Name="CSPIINFOCHECK1" Type="CHECK" InputType="CHECK" Value="" Row="4" Col="2" Size="0"/><CSPIINFOCHECK2 Name="CSPIINFOCHECK2" Type="CHECK" InputType="CHECK" Value="" Row="5" Col="2" Size="0"/><CSCYY Name="CSCYY" Type="TEXT" InputType="TEXT" Value="" Row="6" Col="2" Size="4"/><CSCMM Name="CSCMM" Type="TEXT" InputType="TEXT" Value="" Row="6" Col="3" Size="2"/><CSCDD Name="CSCDD" Type="TEXT" InputType="TEXT" Value="" Row="6" Col="4" Size="2"/><CSHOSNAME Name="CSHOSNAME" Type="LABEL" InputType="LABEL" Value="" Row="7" Col="2" Size="0"/><CSSIGN1 Name="CSSIGN1" Type="IMAGE" InputType="IMAGE" Value="" Row="8" Col="2" Size="0"/><CSCHART Name="CSCHART" Type="TEXT" InputType="TEXT" Value="" Row="9" Col="2" Size="8"/></F0000000001>', 'admin');

-- the names of the insurance types (유형, CodeMyungSeek) that the waiting and payment lists show.
INSERT IGNORE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES
  ('유형', '04', '보험'), ('유형', '05', '의료급여'), ('유형', '06', '일반'), ('유형', '07', '자보'), ('유형', '08', '산재'), ('유형', '09', '보험100%');

-- the NHIS id and password frmGongDanPw checks (Setup62, Setup63 in su_no '080'), and the screening API key
-- of site 01 that HsApi sends (the stand-in server in stubs/NhisExamApi accepts any).
INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES ('00', '062', 'clinic01'), ('00', '080', 'Nhis1234');
INSERT IGNORE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('검진실', '검진API인증키1', 'stand-in-key');


-- the screening room in use (검진사용): the 예약(건강검진) sheet, the screening waiting list, 검진접수 (ExamInfoSave).
INSERT IGNORE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('검진실', '검진사용', 'Y');
-- bookings can be changed (예약변경 on the booking sheets' right-click menu).
INSERT IGNORE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES ('접수실', '예약구분', '2');
-- booking reasons (kt group 13) for the reason picker of the booking sheet (right-click on 예약사유).
INSERT IGNORE INTO kt (kt_code, kt_myung) VALUES ('1301', '정기검진'), ('1302', '예방접종');
-- reason codes of 예약변경 (frmYKchg; labbase lb_index 'T', lb_gubun = the booking kind yk_gubun).
INSERT IGNORE INTO labbase (lb_gubun, lb_code, lb_subcode, lb_myung, lb_index) VALUES
  ('2', '01', '', '재진', 'T'), ('2', '02', '', '예방접종', 'T'), ('2', '03', '', '검사', 'T'), ('4', '01', '', '수술', 'T'), ('5', '01', '', '건강검진', 'T');
-- the patient barcode label on the waiting list's right-click menu (환자바코드출력).
INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES ('00', 'UsePatientBarcodePrint', 'Y');
-- the MediHome link (baselist 실손보험청구: the stand-in server of stubs/MediHome on this machine; CIcorpName
-- turns the notices on) and the SMS relay login (Setup222 id,password; Setup219 branch; Setup220/221 the SMS centre's
-- SQL Server and database: the stand-in of stubs/SmsCentre on this machine).
INSERT IGNORE INTO baselist (bl_gubun, bl_code, bl_myung) VALUES
  ('실손보험청구', 'IP', '127.0.0.1'), ('실손보험청구', 'Port', '8093'), ('실손보험청구', 'CIcorpName', 'MediHome');
INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES ('00', '219', 'BR01,sms,0001'), ('00', '222', 'smsid,smspw');
INSERT IGNORE INTO setup (su_kwamok, su_no, su_value) VALUES ('00', '220', '127.0.0.1,8095'), ('00', '221', 'sms');
