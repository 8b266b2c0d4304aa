-- 26_sms.sql: SMS/LMS/MMS sending and lists, saved messages, calls (caller ID) and aptitude tests
-- (WiseMentor). Worked out from frmSmsSend, frmSmsList, frmSmsListLMS, frmSmsMMSDetail,
-- ucMemberInfoDetail.4/.5, mdCommonFunction's senders, frmMainMDI.5/.6, frmMessageCallList/Reg,
-- frmMainCallAlert and frmWm*. The SMS gateway is outside: messages wait in "Sms_Tran" with
-- TR_SENDSTAT '0' and are charged (Price) from the SMS money at once (company_sms_remain).

-- what an aptitude test cost the academy (charged from the SMS money, as frmWmPriceHelp's
-- recharge button implies)
ALTER TABLE "WiseMentor_TestResult" ADD COLUMN IF NOT EXISTS "Price" integer NOT NULL DEFAULT 0;

---------------------------------------------------------------------------------------------
-- Sending. Result: the new TR_NUM; -101 SMS money short, -102 the receiver refuses SMS (the
-- member's SmsDenyTF, or a refusing member's number), -1001 not a mobile number, -1 no text.
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION sms_queue(p_company varchar, p_user integer, p_member integer, p_div varchar,
  p_phone varchar, p_callback varchar, p_msg varchar, p_reserve boolean, p_date timestamp,
  p_mms boolean, p_file varchar, p_charge boolean DEFAULT true) RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v_phone varchar := regexp_replace(COALESCE(p_phone, ''), '\D', '', 'g');
        v_kind varchar; v_price numeric := 0; v_num integer;
BEGIN
  IF length(v_phone) < 10 OR left(v_phone, 2) <> '01' THEN RETURN -1001; END IF;
  IF trim(COALESCE(p_msg, '')) = '' THEN RETURN -1; END IF;
  IF EXISTS (SELECT 1 FROM "Member" m WHERE m."CompanyKey" = p_company AND m."SmsDenyTF"
             AND (m."MemberIdx" = COALESCE(p_member, 0)
                  OR (COALESCE(p_member, 0) = 0 AND v_phone IN (m."MobileC", m."MobileP")))) THEN
    RETURN -102;
  END IF;
  v_kind := CASE WHEN NOT COALESCE(p_mms, false) THEN 'SMS' WHEN COALESCE(p_file, '') <> '' THEN 'MMS' ELSE 'LMS' END;
  IF p_charge THEN
    SELECT CASE v_kind WHEN 'SMS' THEN c."SmsPrice" WHEN 'LMS' THEN c."LmsPrice" ELSE c."MmsPrice" END
      INTO v_price FROM "Company" c WHERE c."CompanyKey" = p_company;
    IF v_price IS NULL OR company_sms_remain(p_company) < v_price THEN RETURN -101; END IF;
  END IF;
  INSERT INTO "Sms_Tran" ("CompanyKey", "UserIdx", "MemberIdx", "SendDiv", "TR_PHONE", "TR_CALLBACK", "TR_MSG",
                          "TR_SENDDATE", "ReserveTF", "MmsTF", "MsgDiv", "FILE_PATH1", "Price")
  VALUES (p_company, COALESCE(p_user, 0), COALESCE(p_member, 0), COALESCE(p_div, ''), v_phone,
          regexp_replace(COALESCE(p_callback, ''), '\D', '', 'g'), p_msg,
          CASE WHEN COALESCE(p_reserve, false) THEN p_date ELSE COALESCE(p_date, now()) END,
          COALESCE(p_reserve, false), COALESCE(p_mms, false), v_kind, COALESCE(p_file, ''), v_price)
  RETURNING "TR_NUM" INTO v_num;
  RETURN v_num;
END $$;

CREATE OR REPLACE FUNCTION "SP_SEND_SMS_For_Member"("CompanyKey" varchar DEFAULT NULL, "UserIdx" integer DEFAULT 0,
  "SendDiv" varchar DEFAULT '', "MemberIdx" integer DEFAULT 0, "TR_PHONE" varchar DEFAULT '', "TR_CALLBACK" varchar DEFAULT '',
  "TR_MSG" varchar DEFAULT '', "ReserveTF" boolean DEFAULT false, "TR_SENDDATE" timestamp DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$ SELECT sms_queue($1, $2, $4, $3, $5, $6, $7, $8, $9, false, '') $$;

CREATE OR REPLACE FUNCTION "SP_SEND_SMS_For_Member_INVITO"("CompanyKey" varchar DEFAULT NULL, "UserIdx" integer DEFAULT 0,
  "SendDiv" varchar DEFAULT '', "MemberIdx" integer DEFAULT 0, "TR_PHONE" varchar DEFAULT '', "TR_CALLBACK" varchar DEFAULT '',
  "TR_MSG" varchar DEFAULT '', "ReserveTF" boolean DEFAULT false, "TR_SENDDATE" timestamp DEFAULT NULL,
  "MMS_TF" boolean DEFAULT false, "FILE_PATH1" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$ SELECT sms_queue($1, $2, $4, $3, $5, $6, $7, $8, $9, $10, $11) $$;

CREATE OR REPLACE FUNCTION "SP_SEND_SMS_FOR_Direct_INVITO"("CompanyKey" varchar DEFAULT NULL, "UserIdx" integer DEFAULT 0,
  "SendDiv" varchar DEFAULT '', "TR_PHONE" varchar DEFAULT '', "TR_CALLBACK" varchar DEFAULT '',
  "TR_MSG" varchar DEFAULT '', "ReserveTF" boolean DEFAULT false, "TR_SENDDATE" timestamp DEFAULT NULL,
  "MMS_TF" boolean DEFAULT false, "FILE_PATH1" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$ SELECT sms_queue($1, $2, 0, $3, $4, $5, $6, $7, $8, $9, $10) $$;

-- the customer centre's own messages (password reset, order notices): not charged to the academy
CREATE OR REPLACE FUNCTION "SP_SEND_SMS_For_Admin"("CompanyKey" varchar DEFAULT NULL, "SendDiv" varchar DEFAULT '',
  "TR_PHONE" varchar DEFAULT '', "TR_MSG" varchar DEFAULT '', "TR_CALLBACK" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$ SELECT sms_queue($1, 0, 0, $2, $3, $5, $4, false, NULL, false, '', false) $$;

---------------------------------------------------------------------------------------------
-- Saved messages
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Company_SmsMessage_SELECT"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("SmsMessageIdx" integer, "MessageText" varchar) LANGUAGE sql STABLE AS $$
  SELECT s."SmsMessageIdx", s."MessageText" FROM "Company_SmsMessage" s WHERE s."CompanyKey" = $1 ORDER BY s."SmsMessageIdx" DESC
$$;

CREATE OR REPLACE FUNCTION "SP_Company_SmsMessage_INSERT"("CompanyKey" varchar DEFAULT NULL, "SmsMessageIdx" integer DEFAULT 0,
  "MessageText" varchar DEFAULT '') RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE v integer;
BEGIN
  IF COALESCE($2, 0) > 0 THEN
    UPDATE "Company_SmsMessage" s SET "MessageText" = $3 WHERE s."CompanyKey" = $1 AND s."SmsMessageIdx" = $2 RETURNING s."SmsMessageIdx" INTO v;
    RETURN COALESCE(v, 0);
  END IF;
  INSERT INTO "Company_SmsMessage" ("CompanyKey", "MessageText") VALUES ($1, COALESCE($3, '')) RETURNING "SmsMessageIdx" INTO v;
  RETURN v;
END $$;

CREATE OR REPLACE FUNCTION "SP_Company_SmsMessage_DELETE"("CompanyKey" varchar DEFAULT NULL, "SmsMessageIdx" integer DEFAULT 0)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (DELETE FROM "Company_SmsMessage" s WHERE s."CompanyKey" = $1 AND s."SmsMessageIdx" = $2 RETURNING 1)
  SELECT count(*)::integer FROM d
$$;

---------------------------------------------------------------------------------------------
-- Lists. Every list procedure returns the same columns; SmsTable names where a row is as the
-- lists' letters read it: SC_TRAN (SMS waiting, B), SC_LOG (SMS done, A), MMS_MSG (LMS/MMS
-- waiting, D), MMS_LOG (LMS/MMS done, C).
---------------------------------------------------------------------------------------------
CREATE TYPE sms_row AS ("TR_NUM" integer, "TR_SENDDATE" timestamp, "MessageDiv" varchar, "MemberIdx" integer, "MemberCode" integer,
  "MemberName" varchar, "TR_PHONE" varchar, "TR_CALLBACK" varchar, "TR_MSG" text, "TR_SENDSTAT" varchar,
  "TR_RSLTSTAT" varchar, "TR_RSLTDATE" timestamp, "result_name" varchar, "ColorNumber" integer, "MsgDiv" varchar,
  "FILE_PATH1" varchar, "ReserveTF" boolean, "SmsTable" varchar, "SelectDiv" varchar);
CREATE OR REPLACE FUNCTION sms_rows(p_company varchar)
RETURNS SETOF sms_row
LANGUAGE sql STABLE AS $$
  SELECT t."TR_NUM", t."TR_SENDDATE", t."SendDiv", t."MemberIdx", t."MemberIdx", COALESCE(m."MemberName", ''),
         t."TR_PHONE", t."TR_CALLBACK", t."TR_MSG", t."TR_SENDSTAT"::varchar, t."TR_RSLTSTAT", t."TR_RSLTDATE",
         COALESCE(r."result_name", ''), COALESCE(r."ColorNumber", -16777216), t."MsgDiv", t."FILE_PATH1", t."ReserveTF",
         CASE WHEN t."MsgDiv" = 'SMS' THEN CASE WHEN t."TR_SENDSTAT" = '0' THEN 'SC_TRAN' ELSE 'SC_LOG' END
              ELSE CASE WHEN t."TR_SENDSTAT" = '0' THEN 'MMS_MSG' ELSE 'MMS_LOG' END END::varchar,
         CASE WHEN t."MsgDiv" = 'SMS' THEN CASE WHEN t."TR_SENDSTAT" = '0' THEN 'B' ELSE 'A' END
              ELSE CASE WHEN t."TR_SENDSTAT" = '0' THEN 'D' ELSE 'C' END END::varchar
  FROM "Sms_Tran" t
  LEFT JOIN "Member" m ON m."MemberIdx" = t."MemberIdx"
  LEFT JOIN "Sms_ResultCode" r ON r."TR_RSLTSTAT" = t."TR_RSLTSTAT"
  WHERE t."CompanyKey" = p_company AND NOT t."DeleteTF"
$$;

-- p_part: 'Q' waiting now (not reserved), 'L' done, 'R' reserved and waiting (whatever its date);
-- result: '' all, S success, F failure, W waiting (DF.fnSetComboSmsResult)
CREATE OR REPLACE FUNCTION sms_list(p_company varchar, p_sms boolean, p_part char, p_div varchar, p_result varchar,
  p_from timestamp, p_to timestamp) RETURNS SETOF sms_row LANGUAGE sql STABLE AS $$
  SELECT * FROM sms_rows(p_company) s
  WHERE (s."MsgDiv" = 'SMS') = p_sms
    AND CASE p_part WHEN 'Q' THEN s."TR_SENDSTAT" = '0' AND NOT s."ReserveTF"
                    WHEN 'L' THEN s."TR_SENDSTAT" <> '0' ELSE s."TR_SENDSTAT" = '0' AND s."ReserveTF" END
    AND (p_part = 'R' OR s."TR_SENDDATE" BETWEEN COALESCE(p_from, date_trunc('day', now()))
                                             AND COALESCE(p_to, date_trunc('day', COALESCE(p_from, now())) + interval '1 day' - interval '1 second'))
    AND (COALESCE(p_div, '') = '' OR s."MessageDiv" = p_div)
    AND CASE COALESCE(p_result, '') WHEN 'S' THEN s."TR_RSLTSTAT" IN ('06', '1000')
                                    WHEN 'F' THEN s."TR_RSLTSTAT" NOT IN ('', '06', '1000')
                                    WHEN 'W' THEN s."TR_RSLTSTAT" = '' ELSE true END
  ORDER BY s."TR_SENDDATE" DESC, s."TR_NUM" DESC
$$;

CREATE OR REPLACE FUNCTION "SP_Sms_Select_For_Reserve"("CompanyKey" varchar DEFAULT NULL, "MessageDiv" varchar DEFAULT '',
  "ResultDiv" varchar DEFAULT '', "OneDayTF" boolean DEFAULT true, "TermTF" boolean DEFAULT false, "UserKey" varchar DEFAULT '0',
  "TargetDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS SETOF sms_row LANGUAGE sql STABLE AS $$ SELECT * FROM sms_list($1, true, 'Q', $2, $3, $7, $8) $$;
CREATE OR REPLACE FUNCTION "SP_SMS_SELECT_FOR_LIST"("CompanyKey" varchar DEFAULT NULL, "MessageDiv" varchar DEFAULT '',
  "ResultDiv" varchar DEFAULT '', "OneDayTF" boolean DEFAULT true, "TermTF" boolean DEFAULT false, "UserKey" varchar DEFAULT '0',
  "TargetDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS SETOF sms_row LANGUAGE sql STABLE AS $$ SELECT * FROM sms_list($1, true, 'L', $2, $3, $7, $8) $$;
CREATE OR REPLACE FUNCTION "SP_SMS_SELECT_RESERVE"("CompanyKey" varchar DEFAULT NULL, "MessageDiv" varchar DEFAULT '',
  "ResultDiv" varchar DEFAULT '', "OneDayTF" boolean DEFAULT true, "TermTF" boolean DEFAULT false, "UserKey" varchar DEFAULT '0',
  "TargetDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS SETOF sms_row LANGUAGE sql STABLE AS $$ SELECT * FROM sms_list($1, true, 'R', $2, $3, $7, $8) $$;

CREATE OR REPLACE FUNCTION "SP_MMS_Select_For_Reserve"("CompanyKey" varchar DEFAULT NULL, "ResultDiv" varchar DEFAULT '',
  "OneDayTF" boolean DEFAULT true, "TermTF" boolean DEFAULT false, "UserKey" varchar DEFAULT '0',
  "TargetDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS SETOF sms_row LANGUAGE sql STABLE AS $$ SELECT * FROM sms_list($1, false, 'Q', '', $2, $6, $7) $$;
CREATE OR REPLACE FUNCTION "SP_MMS_Select_For_List"("CompanyKey" varchar DEFAULT NULL, "ResultDiv" varchar DEFAULT '',
  "OneDayTF" boolean DEFAULT true, "TermTF" boolean DEFAULT false, "UserKey" varchar DEFAULT '0',
  "TargetDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS SETOF sms_row LANGUAGE sql STABLE AS $$ SELECT * FROM sms_list($1, false, 'L', '', $2, $6, $7) $$;
CREATE OR REPLACE FUNCTION "SP_MMS_SELECT_RESERVE"("CompanyKey" varchar DEFAULT NULL, "ResultDiv" varchar DEFAULT '',
  "OneDayTF" boolean DEFAULT true, "TermTF" boolean DEFAULT false, "UserKey" varchar DEFAULT '0',
  "TargetDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS SETOF sms_row LANGUAGE sql STABLE AS $$ SELECT * FROM sms_list($1, false, 'R', '', $2, $6, $7) $$;

-- one message (SmsIdx, frmSmsMMSDetail: any date, any kind, its number alone names it) or a member's
-- messages (AdminCode/MemberCode, member information's SMS tab) of the letters in SelectDiv;
-- OneDayTF: TargetDate..EndDate (one day without EndDate), else from TargetDate on
CREATE OR REPLACE FUNCTION "SP_SMS_SELECT_FOR_ALL"("SmsIdx" integer DEFAULT 0, "AdminCode" varchar DEFAULT NULL,
  "MemberCode" varchar DEFAULT '0', "TargetDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL,
  "OneDayTF" boolean DEFAULT false, "SelectDiv" varchar DEFAULT '', "CompanyKey" varchar DEFAULT NULL)
RETURNS SETOF sms_row LANGUAGE plpgsql STABLE AS $$
DECLARE p_idx integer := COALESCE($1, 0); p_member varchar := trim(COALESCE($3, '')); p_from timestamp := $4; p_to timestamp := $5;
        p_oneday boolean := COALESCE($6, false); p_div varchar := COALESCE($7, '');
        p_company varchar := COALESCE($2, $8, (SELECT t."CompanyKey" FROM "Sms_Tran" t WHERE t."TR_NUM" = $1));
BEGIN
  RETURN QUERY SELECT * FROM sms_rows(p_company) s
  WHERE (p_idx > 0 OR position(s."SelectDiv" IN p_div) > 0)
    AND CASE WHEN p_idx > 0 THEN s."TR_NUM" = p_idx
             ELSE s."MemberIdx"::varchar = p_member
                  AND s."TR_SENDDATE" >= date_trunc('day', COALESCE(p_from, '-infinity'))
                  AND (NOT p_oneday
                       OR s."TR_SENDDATE" < COALESCE(p_to, date_trunc('day', p_from) + interval '1 day' - interval '1 second') + interval '1 second') END
  ORDER BY s."TR_SENDDATE" DESC;
END $$;

-- cancelling a waiting (reserved) message: it leaves the queue and its price goes back
CREATE OR REPLACE FUNCTION "SP_SMS_DELETE"("CompanyKey" varchar DEFAULT NULL, "TR_NUM" integer DEFAULT 0)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (UPDATE "Sms_Tran" t SET "DeleteTF" = true WHERE t."CompanyKey" = $1 AND t."TR_NUM" = $2
             AND t."MsgDiv" = 'SMS' AND t."TR_SENDSTAT" = '0' AND NOT t."DeleteTF" RETURNING 1)
  SELECT count(*)::integer FROM d
$$;
CREATE OR REPLACE FUNCTION "SP_MMS_DELETE"("CompanyKey" varchar DEFAULT NULL, "TR_NUM" integer DEFAULT 0, "MmsTF" boolean DEFAULT false)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (UPDATE "Sms_Tran" t SET "DeleteTF" = true WHERE t."CompanyKey" = $1 AND t."TR_NUM" = $2
             AND t."MsgDiv" <> 'SMS' AND t."TR_SENDSTAT" = '0' AND NOT t."DeleteTF" RETURNING 1)
  SELECT count(*)::integer FROM d
$$;
-- removes the number and text of a message that has gone (the list then shows it as deleted)
CREATE OR REPLACE FUNCTION "SP_SEND_SMS_DELETE_FOR_Message"("CompanyKey" varchar DEFAULT NULL, "TR_NUM" integer DEFAULT 0,
  "TargetDate" timestamp DEFAULT NULL) RETURNS integer LANGUAGE sql AS $$
  WITH d AS (UPDATE "Sms_Tran" t SET "TR_PHONE" = '', "TR_MSG" = '' WHERE t."CompanyKey" = $1 AND t."TR_NUM" = $2
             AND t."TR_SENDSTAT" <> '0' RETURNING 1)
  SELECT count(*)::integer FROM d
$$;

---------------------------------------------------------------------------------------------
-- Calls (caller ID)
---------------------------------------------------------------------------------------------
-- the company's member with this number (mobile, parent's mobile or phone), or 0
CREATE OR REPLACE FUNCTION call_member(p_company varchar, p_phone varchar) RETURNS integer LANGUAGE sql STABLE AS $$
  SELECT COALESCE((SELECT m."MemberIdx" FROM "Member" m WHERE m."CompanyKey" = p_company
    AND regexp_replace(COALESCE(p_phone, ''), '\D', '', 'g') IN (m."MobileC", m."MobileP", m."Tel")
    AND length(regexp_replace(COALESCE(p_phone, ''), '\D', '', 'g')) > 6 ORDER BY m."MemberIdx" LIMIT 1), 0)
$$;

-- a new call (the MDI: number, line, inbound) or, with CallIdx, its title, memo and member (frmMessageCallReg)
CREATE OR REPLACE FUNCTION "SP_Company_Call_INSERT"("CompanyKey" varchar DEFAULT NULL, "CallIdx" integer DEFAULT 0,
  "SenderNumber" varchar DEFAULT '', "ReceiverLine" varchar DEFAULT '', "inbounsTF" boolean DEFAULT true,
  "CallTitle" varchar DEFAULT '', "EtcMemo" varchar DEFAULT '', "MemberIdx" integer DEFAULT 0, "MemberInsertTF" boolean DEFAULT false)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE p_company varchar := "CompanyKey"; p_idx integer := COALESCE("CallIdx", 0); v integer;
BEGIN
  IF p_idx > 0 THEN
    UPDATE "Company_Call" c SET "CallTitle" = COALESCE($6, ''), "EtcMemo" = COALESCE($7, ''), "MemberIdx" = COALESCE($8, 0)
      WHERE c."CompanyKey" = p_company AND c."CallIdx" = p_idx RETURNING c."CallIdx" INTO v;
    RETURN COALESCE(v, 0);
  END IF;
  INSERT INTO "Company_Call" ("CompanyKey", "SenderNumber", "ReceiverLine", "InbounsTF", "MemberIdx")
  VALUES (p_company, regexp_replace(COALESCE($3, ''), '\D', '', 'g'), regexp_replace(COALESCE($4, ''), '\D', '', 'g'),
          COALESCE($5, true), call_member(p_company, $3))
  RETURNING "CallIdx" INTO v;
  RETURN v;
END $$;

CREATE OR REPLACE FUNCTION "SP_Company_Call_UPDATE_Absent"("CompanyKey" varchar DEFAULT NULL, "CallIdx" integer DEFAULT 0)
RETURNS integer LANGUAGE sql AS $$
  UPDATE "Company_Call" c SET "AbsentTF" = true WHERE c."CompanyKey" = $1 AND c."CallIdx" = $2 RETURNING c."CallIdx"
$$;
CREATE OR REPLACE FUNCTION "SP_Company_Call_UPDATE_CallEnd"("CompanyKey" varchar DEFAULT NULL, "CallIdx" integer DEFAULT 0,
  "CallTime" varchar DEFAULT '') RETURNS integer LANGUAGE sql AS $$
  UPDATE "Company_Call" c SET "CallTime" = COALESCE($3, ''), "AbsentTF" = false WHERE c."CompanyKey" = $1 AND c."CallIdx" = $2 RETURNING c."CallIdx"
$$;

CREATE TYPE call_row AS ("CallIdx" integer, "RegDate" timestamp, "SenderNumber" varchar, "ReceiverLine" varchar, "InbounsTF" boolean,
  "AbsentTF" boolean, "CallTime" varchar, "CallTitle" varchar, "EtcMemo" varchar, "MemberIdx" integer,
  "MemberName" varchar, "NickName" varchar, "SchoolID" varchar, "GradeName" varchar);
CREATE OR REPLACE FUNCTION call_rows(p_company varchar)
RETURNS SETOF call_row
LANGUAGE sql STABLE AS $$
  SELECT c."CallIdx", c."RegDate", c."SenderNumber", c."ReceiverLine", c."InbounsTF", c."AbsentTF", c."CallTime", c."CallTitle",
         c."EtcMemo", c."MemberIdx", COALESCE(m."MemberName", ''), COALESCE(m."NickName", ''), COALESCE(m."SchoolID", ''), COALESCE(g."GradeName", '')
  FROM "Company_Call" c
  LEFT JOIN "Member" m ON m."MemberIdx" = c."MemberIdx" AND m."CompanyKey" = c."CompanyKey"
  LEFT JOIN "Company_MemberGrade" g ON g."GradeIdx" = m."GradeIdx"
  WHERE c."CompanyKey" = p_company
$$;

CREATE OR REPLACE FUNCTION "SP_Company_Call_SELECT_FOR_List"("CompanyKey" varchar DEFAULT NULL, "StartDate" timestamp DEFAULT NULL,
  "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT '')
RETURNS SETOF call_row LANGUAGE sql STABLE AS $$
  SELECT * FROM call_rows($1) c
  WHERE c."RegDate" BETWEEN COALESCE($2, '-infinity') AND COALESCE($3, 'infinity')
    AND (COALESCE($4, '') = '' OR c."SenderNumber" LIKE '%' || regexp_replace($4, '\D', '', 'g') || '%' AND regexp_replace($4, '\D', '', 'g') <> ''
         OR c."MemberName" LIKE '%' || $4 || '%' OR c."CallTitle" LIKE '%' || $4 || '%')
  ORDER BY c."RegDate" DESC, c."CallIdx" DESC
$$;

CREATE OR REPLACE FUNCTION "SP_Company_Call_SELECT_For_Modify"("CompanyKey" varchar DEFAULT NULL, "CallIdx" integer DEFAULT 0)
RETURNS SETOF call_row LANGUAGE sql STABLE AS $$ SELECT * FROM call_rows($1) c WHERE c."CallIdx" = $2 $$;

-- the calls of this caller: by member when the call has one, else by number
CREATE OR REPLACE FUNCTION "SP_Company_Call_SELECT_FOR_NonMember"("CompanyKey" varchar DEFAULT NULL, "PhoneNumber" varchar DEFAULT '',
  "MemberIdx" integer DEFAULT 0, "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS SETOF call_row LANGUAGE sql STABLE AS $$
  SELECT * FROM call_rows($1) c
  WHERE (CASE WHEN COALESCE($3, 0) > 0 THEN c."MemberIdx" = $3 ELSE c."SenderNumber" = regexp_replace(COALESCE($2, ''), '\D', '', 'g') END)
    AND c."RegDate" BETWEEN COALESCE($4, '-infinity') AND COALESCE($5, 'infinity')
  ORDER BY c."RegDate" DESC, c."CallIdx" DESC
$$;

---------------------------------------------------------------------------------------------
-- Aptitude tests (WiseMentor). The test itself runs on the provider's site, which marks it
-- complete (TestCompliteTF, EditDate); EditDate is RegDate until then.
---------------------------------------------------------------------------------------------
CREATE TYPE wm_row AS ("WmTestIdx" integer, "MemberIdx" integer, "MemberName" varchar, "SchoolID" varchar, "MobileC" varchar, "MobileP" varchar,
  "WmDivIdx" integer, "WmTestName" varchar, "WmTestKey" varchar, "WmPayId" varchar, "WmHash" varchar, "TestCompliteTF" boolean,
  "EtcMemo" varchar, "RegDate" timestamp, "EditDate" timestamp);
CREATE OR REPLACE FUNCTION wm_rows(p_company varchar)
RETURNS SETOF wm_row
LANGUAGE sql STABLE AS $$
  SELECT w."WmTestIdx", w."MemberIdx", COALESCE(m."MemberName", ''), COALESCE(m."SchoolID", ''), COALESCE(m."MobileC", ''), COALESCE(m."MobileP", ''),
         w."WmDivIdx", COALESCE(d."WmTestName", ''), COALESCE(d."WmTestKey", ''), w."WmPayId", w."WmHash", w."TestCompliteTF",
         w."EtcMemo", w."RegDate", COALESCE(w."EditDate", w."RegDate")
  FROM "WiseMentor_TestResult" w
  LEFT JOIN "Member" m ON m."MemberIdx" = w."MemberIdx"
  LEFT JOIN "WiseMentor_TestDiv" d ON d."WmDivIdx" = w."WmDivIdx"
  WHERE w."CompanyKey" = p_company
$$;

CREATE OR REPLACE FUNCTION "SP_WiseMentor_TestResult_SELECT_FOR_List"("CompanyKey" varchar DEFAULT NULL, "StartDate" timestamp DEFAULT NULL,
  "EndDate" timestamp DEFAULT NULL, "WmDivIdx" integer DEFAULT 0, "Keyword" varchar DEFAULT '')
RETURNS SETOF wm_row LANGUAGE sql STABLE AS $$
  SELECT * FROM wm_rows($1) w
  WHERE w."RegDate" BETWEEN COALESCE($2, '-infinity') AND COALESCE($3, 'infinity')
    AND (COALESCE($4, 0) = 0 OR w."WmDivIdx" = $4)
    AND (COALESCE($5, '') = '' OR w."MemberName" LIKE '%' || $5 || '%' OR w."SchoolID" LIKE '%' || $5 || '%')
  ORDER BY w."RegDate" DESC, w."WmTestIdx" DESC
$$;

CREATE OR REPLACE FUNCTION "SP_WiseMentor_TestResult_SELECT_FOR_Modify"("CompanyKey" varchar DEFAULT NULL, "WmTestIdx" integer DEFAULT 0)
RETURNS SETOF wm_row LANGUAGE sql STABLE AS $$ SELECT * FROM wm_rows($1) w WHERE w."WmTestIdx" = $2 $$;

-- a new test (frmWmTestSelect: member, pay id, hash, kind; the academy price is charged from
-- the SMS money, -101 when it is short) or, with WmTestIdx, its memo (frmWmTestModify)
CREATE OR REPLACE FUNCTION "SP_WiseMentor_TestResult_INSERT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT 0,
  "WmPayId" varchar DEFAULT '', "WmHash" varchar DEFAULT '', "WmDivIdx" integer DEFAULT 0, "WmTestIdx" integer DEFAULT 0,
  "EtcMemo" varchar DEFAULT NULL) RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE p_company varchar := "CompanyKey"; v integer; v_price integer;
BEGIN
  IF COALESCE($6, 0) > 0 THEN
    UPDATE "WiseMentor_TestResult" w SET "EtcMemo" = COALESCE($7, '') WHERE w."CompanyKey" = p_company AND w."WmTestIdx" = $6
      RETURNING w."WmTestIdx" INTO v;
    RETURN COALESCE(v, 0);
  END IF;
  IF NOT EXISTS (SELECT 1 FROM "Member" m WHERE m."CompanyKey" = p_company AND m."MemberIdx" = $2) THEN RETURN -1; END IF;
  SELECT d."PriceTalnemex" INTO v_price FROM "WiseMentor_TestDiv" d WHERE d."WmDivIdx" = $5;
  IF v_price IS NULL THEN RETURN -2; END IF;
  IF company_sms_remain(p_company) < v_price THEN RETURN -101; END IF;
  INSERT INTO "WiseMentor_TestResult" ("CompanyKey", "MemberIdx", "WmDivIdx", "WmPayId", "WmHash", "EtcMemo", "Price")
  VALUES (p_company, $2, $5, COALESCE($3, ''), COALESCE($4, ''), COALESCE($7, ''), v_price) RETURNING "WmTestIdx" INTO v;
  RETURN v;
END $$;

