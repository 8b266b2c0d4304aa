-- 01_seed.sql: reference rows the program's jobs need (code tables that the combo procedures
-- return, default auto-SMS kinds, service fees of the billing stand-in), the helper that gives
-- a new company its default settings, and the demo company with the "guest" user that the
-- login screen's Guest/Demo buttons fill in (frmMainLogin: ID "guest", password "guest").

-- Colours are ARGB integers as Color.FromArgb reads them.
INSERT INTO "Company_Status" VALUES
  ('UA', '무료체험', -16744448), ('UB', '일시정지', -23296), ('UC', '이용종료', -8355712),
  ('UE', '이용권만료', -65536), ('UF', '정상이용', -16776961),
  ('A', '구버전(A)', -8355712), ('B', '구버전(B)', -8355712), ('C', '구버전(C)', -8355712);
INSERT INTO "Company_Div" VALUES ('A', '학원', 1), ('B', '교습소', 2), ('C', '공부방', 3), ('D', '기타', 4);
INSERT INTO "Default_SchoolDiv" VALUES
  ('A', '일반(학교없음)', 1), ('B', '초등학교', 2), ('C', '중학교', 3), ('D', '고등학교', 4), ('E', '대학교', 5);
INSERT INTO "Default_PasswordQuestion" VALUES
  (1, '기억에 남는 추억의 장소는?'), (2, '자신의 인생 좌우명은?'), (3, '자신의 보물 제1호는?'),
  (4, '가장 기억에 남는 선생님 성함은?'), (5, '다시 태어나면 되고 싶은 것은?'), (6, '유년시절 가장 생각나는 친구 이름은?');
-- member status codes as the code compares them (FUNC_MEMBER): A 재원, U 미납, N 미등록, W 예약, R 연기, C 졸업, Q 퇴원
INSERT INTO "Member_Status" VALUES
  ('A', '재원', -16744448, 1), ('U', '미납', -65536, 2), ('N', '미등록', -8355712, 3),
  ('W', '예약', -1146130, 4), ('R', '연기', -23296, 5), ('C', '졸업', -7077677, 6), ('Q', '퇴원', -7077677, 7);
INSERT INTO "Member_Subject_Status" VALUES ('A', '정상', -16744448, 1), ('C', '연기', -23296, 2), ('B', '종료', -8355712, 3);
-- A..E as the attend list panel colours them: attend, late, early leave, home, absent
INSERT INTO "Member_Attend_Div" VALUES
  ('A', '등원', -16744448, 1), ('B', '지각', -23296, 2), ('C', '조퇴', -23296, 3), ('D', '하원', -16776961, 4), ('E', '결석', -65536, 5);
INSERT INTO "Member_Attend_Way" VALUES
  ('U', '직접입력', -16777216), ('R', 'RF카드', -16776961), ('F', '지문', -16744448), ('B', '바코드', -7077677), ('K', '키패드', -23296), ('A', '자동처리', -65536);
INSERT INTO "Member_Pay_Div" VALUES ('A', '현금', 1), ('B', '카드', 2), ('C', '계좌이체', 3), ('D', '기타', 4);
INSERT INTO "Member_Pay_ItemDiv" VALUES ('A', '수강료'), ('B', '다음달 수강료'), ('C', '기타'), ('D', '할인');
INSERT INTO "Member_Phone_Div" VALUES ('A', '집'), ('B', '학생'), ('C', '어머니'), ('D', '아버지'), ('E', '기타');
INSERT INTO "Member_Counsel_Div" VALUES ('A', '학습상담', 1), ('B', '진로상담', 2), ('C', '생활상담', 3), ('D', '입학상담', 4), ('E', '기타', 5);
INSERT INTO "Member_Counsel_Status" VALUES ('A', '상담완료'), ('B', '상담예약');
INSERT INTO "Company_PointDiv" VALUES ('A', '등원', 10), ('B', '지각', 5), ('C', '조퇴', 5), ('E', '결석', 0);
-- the one-character codes FUNC_REPORT.fnAddWorking sends
INSERT INTO "User_JobLogDiv" VALUES
  ('0', '기타', -16777216), ('1', '조회', -16777216), ('2', '실행', -16776961), ('3', '등록', -16744448),
  ('4', '수정', -23296), ('5', '삭제', -65536), ('6', '출력', -7077677), ('7', '창', -8355712);
-- SMS results ("06") and MMS/LMS results ("1000") as the lists read them; '' while waiting
INSERT INTO "Sms_ResultCode" VALUES
  ('', '전송대기', -8355712), ('06', '전송성공', -16744448), ('07', '결번/서비스정지', -65536), ('08', '단말기 전원꺼짐', -65536),
  ('10', '음영지역', -65536), ('11', '착신거부', -65536), ('99', '전송실패', -65536),
  ('1000', '전송성공', -16744448), ('2000', '전송실패', -65536);
INSERT INTO "Sms_ReceiverDiv" VALUES ('2', '모두'), ('1', '학생'), ('0', '학부모');
-- default auto-SMS kinds: one per attend division (A..E), birthday, payday
INSERT INTO "Sms_AutoDiv" VALUES
  ('A', '등원 알림', '[학생이름] 학생이 등원하였습니다.', true, '', '0', 1),
  ('B', '지각 알림', '[학생이름] 학생이 지각하였습니다.', true, '', '0', 2),
  ('C', '조퇴 알림', '[학생이름] 학생이 조퇴하였습니다.', true, '', '0', 3),
  ('D', '하원 알림', '[학생이름] 학생이 하원하였습니다.', true, '', '0', 4),
  ('E', '결석 알림', '[학생이름] 학생이 오늘 결석하였습니다.', true, '', '0', 5),
  ('F', '생일 축하', '[학생이름] 학생의 생일을 축하합니다.', false, '09:00', '2', 6),
  ('G', '납부일 안내', '[학생이름] 학생의 수강료 납부일입니다.', false, '10:00', '0', 7);
INSERT INTO "Buy_PayMethodDiv" VALUES ('A', '신용카드'), ('B', '실시간계좌');
INSERT INTO "Buy_Status" VALUES ('A', '입금대기', -65536), ('B', '입금확인', -16776961), ('C', '배송중', -23296), ('D', '배송완료', -16744448), ('E', '주문취소', -8355712);
INSERT INTO "Ngram_Agreement" VALUES (1, '이용약관' || E'\r\n\r\n' || '본 프로그램의 이용에 관한 약관입니다. 회원은 학원 운영을 위하여 원생 정보를 등록하며, 등록한 정보의 관리 책임은 회원에게 있습니다.');
-- bank accounts shown for deposits (example values, no real account)
INSERT INTO "Talnemex_BankAccount" VALUES (1, '예시은행', '000-0000-0000-00', '예금주');
INSERT INTO "WiseMentor_TestDiv" VALUES (1, 'fitness', '학과계열 선정검사', 10000, 5000), (2, 'tmg', '특목고 적합도 검사', 15000, 7000), (3, 'lnt', '학부모 유형 검사', 10000, 5000);
INSERT INTO "Program_Attend_Skin" ("SkinTitle", "SizeWidth", "SizeHeight", "FileName", "IsNew") VALUES
  ('기본', 800, 600, 'skin_default', 2), ('와이드', 1280, 720, 'skin_wide', 2);
INSERT INTO "Velsaza"."KSNET_Card_Define" VALUES
  ('01', '비씨카드'), ('02', '국민카드'), ('03', '하나카드'), ('04', '삼성카드'), ('05', '신한카드'), ('06', '현대카드'), ('07', '롯데카드'), ('08', '농협카드');
INSERT INTO "Velsaza"."KSNET_Response_Define" VALUES
  ('0000', '정상승인'), ('7001', '카드번호 오류'), ('7002', '유효기간 오류'), ('7003', '한도초과'), ('7004', '거래정지 카드'), ('9999', '통신 오류');
INSERT INTO "PJ_RaldeLinDB"."Admin_ServiceFee" VALUES
  (1, '1개월 이용권', 30, 30000, 0, false), (2, '6개월 이용권', 180, 180000, 10, false), (3, '12개월 이용권', 365, 360000, 20, false),
  (4, '신규 1개월 이용권', 30, 30000, 50, true);

-- Gives a company its default settings rows (config, KSNET, auto-SMS kinds, holiday sending,
-- points). Not a stored procedure of the code: registration (SP_Company_INSERT) calls it.
CREATE OR REPLACE FUNCTION company_init_defaults(p_company varchar) RETURNS void LANGUAGE sql AS $$
  INSERT INTO "Company_Cfg" ("CompanyKey") VALUES (p_company) ON CONFLICT DO NOTHING;
  INSERT INTO "Company_KSNET" ("CompanyKey") VALUES (p_company) ON CONFLICT DO NOTHING;
  INSERT INTO "Company_AutoSms_Holiday" ("CompanyKey") VALUES (p_company) ON CONFLICT DO NOTHING;
  INSERT INTO "Company_AutoSms" ("CompanyKey", "SmsDiv", "UseTF", "DirectSendTF", "SendTime", "Message", "ReceiverDiv")
    SELECT p_company, "SmsDiv", false, "DirectSendTF", "SendTime", "DefaultMessage", "ReceiverDiv" FROM "Sms_AutoDiv"
    ON CONFLICT DO NOTHING;
  INSERT INTO "Company_PointCfg" ("CompanyKey", "PointDiv", "Point")
    SELECT p_company, "PointDiv", "DefaultPoint" FROM "Company_PointDiv" ON CONFLICT DO NOTHING;
$$;

-- The demo company (trial status UA, trial running 30 days from loading) and its guest user.
-- The password is stored the way the login sends it: DF.fnReturnMD5("guest") = uppercase hex
-- MD5 of the UTF-8 text (the login compares case-insensitively).
INSERT INTO "Company" ("CompanyKey", "CompanyStatus", "CompanyDiv", "CompanyTitle", "CompanyName", "CompanyNumber",
                       "Zip", "Address1", "Address2", "Tel", "Mobile", "IDcount", "BillingDate")
VALUES ('DEMO000001', 'UA', 'A', '샘플학원', '홍길동', '000-00-00000',
        '00000', '서울특별시 예시구 예시로 1', '2층', '0200000000', '01000000000', 3, date_trunc('day', now()) + interval '30 days');
DO $$ BEGIN PERFORM company_init_defaults('DEMO000001'); END $$;
INSERT INTO "Users" ("CompanyKey", "UserID", "UserPWD", "UserName", "Mobile", "IsAdminTF")
VALUES ('DEMO000001', 'guest', md5('guest'), '체험사용자', '01000000000', true);
