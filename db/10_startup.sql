-- 10_startup.sql: the stored procedures of the start-up path, as PostgreSQL functions named and
-- parametrised as the code calls them: login (frmMainLogin), the MDI's load and timers
-- (frmMainMDI*.vb, mdCommonFunction: SMS balance, billing date, company status, absent check),
-- the attend list panel, automatic attendance (FUNC_MEMBER.fnMemberAttend) and the code-table
-- combos filled through mdCommonFunction.fnSetAutoCombo (first column value, second text).

---------------------------------------------------------------------------------------------
-- Helpers (not stored procedures of the code)
---------------------------------------------------------------------------------------------
-- SMS money left: charged orders minus what the queued/sent messages cost
CREATE OR REPLACE FUNCTION company_sms_remain(p_company varchar) RETURNS numeric LANGUAGE sql STABLE AS $$
  SELECT COALESCE((SELECT sum("ChargePoint") FROM "Company_SmsCharge" WHERE "CompanyKey" = p_company AND "ChargeTF"), 0)
       - COALESCE((SELECT sum("Price") FROM "Sms_Tran" WHERE "CompanyKey" = p_company AND NOT "DeleteTF"), 0);
$$;

---------------------------------------------------------------------------------------------
-- Login
---------------------------------------------------------------------------------------------
-- Rows only for a matching ID and password (else none: the code counts a failure). The
-- company's stored status is returned as it is; the code decides what passes.
CREATE OR REPLACE FUNCTION "SP_User_SELECT_FOR_Login_TEST"("UserID" varchar DEFAULT NULL, "UserPWD" varchar DEFAULT NULL)
RETURNS TABLE("UserIdx" integer, "UserID" varchar, "UserName" varchar, "Mobile" varchar, "CompanyKey" varchar,
              "CompanyTitle" varchar, "CompanyStatus" varchar, "AttendCheckClassTF" boolean, "CompanyNumber" varchar,
              "CompanyAddress" varchar, "CashReceiptUseTF" boolean, "IDcount" integer, "DeveloperTF" boolean, "IsAdminTF" boolean)
LANGUAGE sql STABLE AS $$
  SELECT u."UserIdx", u."UserID", u."UserName", u."Mobile", c."CompanyKey", c."CompanyTitle", c."CompanyStatus",
         COALESCE(g."AttendCheckClassTF", false), c."CompanyNumber", trim(c."Address1" || ' ' || c."Address2")::varchar,
         c."CashReceiptUseTF", c."IDcount", u."DeveloperTF", u."IsAdminTF"
  FROM "Users" u JOIN "Company" c ON c."CompanyKey" = u."CompanyKey"
  LEFT JOIN "Company_Cfg" g ON g."CompanyKey" = c."CompanyKey"
  WHERE lower(u."UserID") = lower($1) AND upper(u."UserPWD") = upper($2) AND NOT u."EndTF";
$$;

-- the same under the name the login's error report gives
CREATE OR REPLACE FUNCTION "SP_User_SELECT_FOR_Login"("UserID" varchar DEFAULT NULL, "UserPWD" varchar DEFAULT NULL)
RETURNS TABLE("UserIdx" integer, "UserID" varchar, "UserName" varchar, "Mobile" varchar, "CompanyKey" varchar,
              "CompanyTitle" varchar, "CompanyStatus" varchar, "AttendCheckClassTF" boolean, "CompanyNumber" varchar,
              "CompanyAddress" varchar, "CashReceiptUseTF" boolean, "IDcount" integer, "DeveloperTF" boolean, "IsAdminTF" boolean)
LANGUAGE sql STABLE AS $$ SELECT * FROM "SP_User_SELECT_FOR_Login_TEST"($1, $2) $$;

CREATE OR REPLACE FUNCTION "SP_Company_KSNET_SELECT"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("CompanyKey" varchar, "KsNetName" varchar, "KsNetUseTF" boolean, "KsNetPort" integer, "KsNetSpeed" integer,
              "KsNetMessage" varchar, "CreditCheck" char(1), "ForAcademyTF" boolean, "ForCardTF" boolean,
              "DongleUseTF" boolean, "DonglePort" integer, "DongleSpeed" integer, "CashReceiptTypeTF" boolean)
LANGUAGE sql STABLE AS $$
  SELECT k."CompanyKey", k."KsNetName", k."KsNetUseTF", k."KsNetPort", k."KsNetSpeed", k."KsNetMessage", k."CreditCheck",
         k."ForAcademyTF", k."ForCardTF", k."DongleUseTF", k."DonglePort", k."DongleSpeed", k."CashReceiptTypeTF"
  FROM "Company_KSNET" k WHERE k."CompanyKey" = $1;
$$;

-- ExecuteScalar: the new log index (> 0)
CREATE OR REPLACE FUNCTION "SP_User_LoginLog_INSERT"("CompanyKey" varchar DEFAULT NULL, "ComputerIP" varchar DEFAULT NULL,
  "Useridx" integer DEFAULT NULL, "ComputerDomain" varchar DEFAULT NULL, "OSVersion" varchar DEFAULT NULL,
  "ProgramVersion" varchar DEFAULT NULL, "CPUType" varchar DEFAULT NULL, "MemoryType" varchar DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  INSERT INTO "User_LoginLog" ("CompanyKey", "UserIdx", "ComputerIP", "ComputerDomain", "OSVersion", "ProgramVersion", "CPUType", "MemoryType")
  VALUES (COALESCE($1, ''), COALESCE($3, 0), COALESCE($2, ''), COALESCE($4, ''), COALESCE($5, ''), COALESCE($6, ''), COALESCE($7, ''), COALESCE($8, ''))
  RETURNING "LoginLogIdx";
$$;

CREATE OR REPLACE FUNCTION "SP_INSERT_LoginLog"("CompanyKey" varchar DEFAULT NULL, "ComputerIP" varchar DEFAULT NULL,
  "Useridx" integer DEFAULT NULL, "ComputerDomain" varchar DEFAULT NULL, "OSVersion" varchar DEFAULT NULL,
  "ProgramVersion" varchar DEFAULT NULL, "CPUType" varchar DEFAULT NULL, "MemoryType" varchar DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$ SELECT "SP_User_LoginLog_INSERT"($1, $2, $3, $4, $5, $6, $7, $8) $$;

-- ExecuteNonQuery; the company comes from the user
CREATE OR REPLACE FUNCTION "SP_User_JobLog_INSERT"("UserIdx" integer DEFAULT NULL, "MeText" varchar DEFAULT NULL,
  "JobLogDiv" varchar DEFAULT NULL, "JobMemo" varchar DEFAULT NULL, "EtcMemo" varchar DEFAULT NULL)
RETURNS void LANGUAGE sql AS $$
  INSERT INTO "User_JobLog" ("CompanyKey", "UserIdx", "MeText", "JobLogDiv", "JobMemo", "EtcMemo")
  VALUES (COALESCE((SELECT u."CompanyKey" FROM "Users" u WHERE u."UserIdx" = $1), ''), COALESCE($1, 0), COALESCE($2, ''),
          COALESCE(NULLIF($3, ''), '0'), COALESCE($4, ''), COALESCE($5, ''));
$$;

---------------------------------------------------------------------------------------------
-- The MDI's load and timers
---------------------------------------------------------------------------------------------
-- AbsentSmsUseTF: the company's absent-notice auto-SMS (kind E) is switched on
CREATE OR REPLACE FUNCTION "SP_Company_Info_SELECT_FOR_Login"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("CompanyKey" varchar, "CompanyTitle" varchar, "CompanyStatus" varchar, "Tel" varchar, "AbsentSmsUseTF" boolean)
LANGUAGE sql STABLE AS $$
  SELECT c."CompanyKey", c."CompanyTitle", c."CompanyStatus", c."Tel",
         COALESCE((SELECT a."UseTF" FROM "Company_AutoSms" a WHERE a."CompanyKey" = c."CompanyKey" AND a."SmsDiv" = 'E'), false)
  FROM "Company" c WHERE c."CompanyKey" = $1;
$$;

CREATE OR REPLACE FUNCTION "SP_Company_Cfg_Voip_SELECT_FOR_List"("CompanyKey" varchar DEFAULT NULL, "ServiceProvider" varchar DEFAULT NULL)
RETURNS TABLE("VoipIdx" integer, "ServiceProvider" varchar, "PhoneNumber" varchar, "OriginalNumber" varchar, "PhonePwd" varchar, "RegDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT v."VoipIdx", v."ServiceProvider", v."PhoneNumber", v."OriginalNumber", v."PhonePwd", v."RegDate"
  FROM "Company_Cfg_Voip" v
  WHERE v."CompanyKey" = $1 AND (COALESCE($2, '') = '' OR v."ServiceProvider" = $2)
  ORDER BY v."VoipIdx";
$$;

-- SMS money left and how many SMS it pays for
CREATE OR REPLACE FUNCTION "SP_Company_SELECT_FOR_RemindSMS2"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("RemindPrice" numeric, "RemindCount" integer)
LANGUAGE sql STABLE AS $$
  SELECT greatest(company_sms_remain(c."CompanyKey"), 0),
         CASE WHEN c."SmsPrice" > 0 THEN floor(greatest(company_sms_remain(c."CompanyKey"), 0) / c."SmsPrice")::integer ELSE 0 END
  FROM "Company" c WHERE c."CompanyKey" = $1;
$$;

-- the date the company's (trial or paid) service runs until, as stored
CREATE OR REPLACE FUNCTION "PJ_RaldeLinDB"."SP_UP_ADMIN_BILLINGDATE_SELECT"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("BillingDate" timestamp)
LANGUAGE sql STABLE AS $$ SELECT c."BillingDate" FROM public."Company" c WHERE c."CompanyKey" = $1 $$;

CREATE OR REPLACE FUNCTION "PJ_RaldeLinDB"."SP_UP_COMPANY_SELECT_FOR_COMPANYSTATUS"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("CompanyStatus" varchar)
LANGUAGE sql STABLE AS $$ SELECT c."CompanyStatus" FROM public."Company" c WHERE c."CompanyKey" = $1 $$;

-- Members due today (weekday 1 = Sunday) whose enter time plus the absent alarm minutes has
-- passed and who have no attendance yet today. Class mode (AttendCheckClassTF): one row per
-- member subject; otherwise one row per member with MemberSubjectIdx 0.
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ABSENT_SELECT_FOR_SMS"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer)
LANGUAGE sql STABLE AS $$
  WITH cfg AS (
    SELECT COALESCE(g."AbsentAlramMinite", 30) AS mins, COALESCE(g."AttendCheckClassTF", false) AS classtf
    FROM "Company" c LEFT JOIN "Company_Cfg" g ON g."CompanyKey" = c."CompanyKey" WHERE c."CompanyKey" = $1),
  due AS (
    SELECT m."MemberIdx", s."MemberSubjectIdx"
    FROM "Member" m
    JOIN "Member_Subject" s ON s."MemberIdx" = m."MemberIdx" AND NOT s."DeleteTF" AND s."SubjectStatus" = 'A'
                           AND s."StartDate" <= now()
    JOIN "Member_WeekAttendTime" w ON w."MemberSubjectIdx" = s."MemberSubjectIdx" AND w."AttendTF"
                                  AND w."WeekNumber" = extract(dow FROM now())::integer + 1
    CROSS JOIN cfg
    WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF" AND m."MemberStatus" IN ('A', 'U')
      AND w."TimeEnter" ~ '^\d{1,2}:\d{2}$'
      AND current_date + w."TimeEnter"::time + make_interval(mins => cfg.mins) <= now())
  SELECT DISTINCT d."MemberIdx", CASE WHEN cfg.classtf THEN d."MemberSubjectIdx" ELSE 0 END
  FROM due d CROSS JOIN cfg
  WHERE NOT EXISTS (SELECT 1 FROM "Member_Attend" a
                    WHERE a."MemberIdx" = d."MemberIdx" AND NOT a."DeleteTF"
                      AND a."RegDate" >= current_date AND a."RegDate" < current_date + 1
                      AND (NOT cfg.classtf OR a."MemberSubjectIdx" = d."MemberSubjectIdx"));
$$;

-- today's attendance, newest first; AttendDiv '' = all
CREATE OR REPLACE FUNCTION "SP_UP_Member_Attend_SELECT_FOR_AttendListPanel"("CompanyKey" varchar DEFAULT NULL, "AttendDiv" varchar DEFAULT NULL)
RETURNS TABLE("AttendIdx" integer, "MemberIdx" integer, "MemberName" varchar, "NickName" varchar, "SchoolID" varchar,
              "MobileC" varchar, "MobileP" varchar, "GradeName" varchar, "MemberSubjectIdx" integer,
              "AttendDiv" varchar, "StatusText" varchar, "AttendWay" varchar, "RegDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT a."AttendIdx", m."MemberIdx", m."MemberName", m."NickName", m."SchoolID", m."MobileC", m."MobileP",
         COALESCE(g."GradeName", '')::varchar, a."MemberSubjectIdx", a."AttendDiv", COALESCE(d."StatusText", '')::varchar, a."AttendWay", a."RegDate"
  FROM "Member_Attend" a
  JOIN "Member" m ON m."MemberIdx" = a."MemberIdx"
  LEFT JOIN "Company_MemberGrade" g ON g."GradeIdx" = m."GradeIdx"
  LEFT JOIN "Member_Attend_Div" d ON d."AttendDiv" = a."AttendDiv"
  WHERE a."CompanyKey" = $1 AND NOT a."DeleteTF"
    AND a."RegDate" >= current_date AND a."RegDate" < current_date + 1
    AND (COALESCE($2, '') = '' OR a."AttendDiv" = $2)
  ORDER BY a."RegDate" DESC, a."AttendIdx" DESC;
$$;

-- Records (AttendIdx 0) or changes an attendance; ExecuteScalar gets the AttendIdx (> 0), or
-- -1 when the member is not the company's. PointTF adds the company's points for the
-- division; SendSmsTF queues the company's auto-SMS of that division when it is switched on,
-- the member takes SMS and the SMS money covers it. Callers pass either MemberSubjectIdx or
-- SubjectIdx (0: the member-based record).
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ATTEND_INSERT_FOR_DIRECT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "MemberSubjectIdx" integer DEFAULT NULL, "SubjectIdx" integer DEFAULT NULL, "AttendIdx" integer DEFAULT 0,
  "RegDate" timestamp DEFAULT NULL, "EtcMemo" varchar DEFAULT NULL, "AttendDiv" varchar DEFAULT NULL, "AttendWay" varchar DEFAULT NULL,
  "SendSmsTF" boolean DEFAULT false, "PointTF" boolean DEFAULT false)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE
  p_company varchar := "CompanyKey"; p_member integer := "MemberIdx";
  v_ms integer := COALESCE("MemberSubjectIdx", 0); v_subject integer := COALESCE("SubjectIdx", 0);
  v_idx integer := COALESCE("AttendIdx", 0); v_div varchar := COALESCE(NULLIF("AttendDiv", ''), 'A');
  v_date timestamp := COALESCE("RegDate", now());
  m record; a record; v_price numeric; v_msg text; v_phone varchar;
BEGIN
  SELECT * INTO m FROM "Member" x WHERE x."MemberIdx" = p_member AND x."CompanyKey" = p_company AND NOT x."DeleteTF";
  IF NOT FOUND THEN RETURN -1; END IF;
  IF v_ms = 0 AND v_subject > 0 THEN
    SELECT s."MemberSubjectIdx" INTO v_ms FROM "Member_Subject" s
    WHERE s."MemberIdx" = p_member AND s."SubjectIdx" = v_subject AND NOT s."DeleteTF" ORDER BY s."MemberSubjectIdx" DESC LIMIT 1;
    v_ms := COALESCE(v_ms, 0);
  ELSIF v_ms > 0 THEN
    SELECT s."SubjectIdx" INTO v_subject FROM "Member_Subject" s WHERE s."MemberSubjectIdx" = v_ms;
    v_subject := COALESCE(v_subject, 0);
  END IF;

  IF v_idx > 0 THEN
    UPDATE "Member_Attend" x SET "AttendDiv" = v_div, "RegDate" = v_date, "EtcMemo" = COALESCE("EtcMemo", x."EtcMemo"),
           "AttendWay" = COALESCE("AttendWay", x."AttendWay")
    WHERE x."AttendIdx" = v_idx AND x."CompanyKey" = p_company AND x."MemberIdx" = p_member;
    IF NOT FOUND THEN RETURN -1; END IF;
    RETURN v_idx;
  END IF;

  INSERT INTO "Member_Attend" ("CompanyKey", "MemberIdx", "MemberSubjectIdx", "SubjectIdx", "AttendDiv", "AttendWay", "RegDate", "EtcMemo", "SendSmsTF", "PointTF")
  VALUES (p_company, p_member, v_ms, v_subject, v_div, COALESCE("AttendWay", ''), v_date, COALESCE("EtcMemo", ''),
          COALESCE("SendSmsTF", false), COALESCE("PointTF", false))
  RETURNING "Member_Attend"."AttendIdx" INTO v_idx;

  IF COALESCE("PointTF", false) THEN
    INSERT INTO "Member_Point" ("CompanyKey", "MemberIdx", "PointDiv", "MemberPoint", "EtcMemo", "RegDate")
    SELECT p_company, p_member, p."PointDiv", p."Point", COALESCE(d."StatusText", ''), v_date
    FROM "Company_PointCfg" p LEFT JOIN "Member_Attend_Div" d ON d."AttendDiv" = p."PointDiv"
    WHERE p."CompanyKey" = p_company AND p."PointDiv" = v_div AND p."Point" <> 0;
  END IF;

  IF COALESCE("SendSmsTF", false) AND NOT m."SmsDenyTF" THEN
    SELECT * INTO a FROM "Company_AutoSms" x WHERE x."CompanyKey" = p_company AND x."SmsDiv" = v_div AND x."UseTF";
    IF FOUND THEN
      SELECT c."SmsPrice" INTO v_price FROM "Company" c WHERE c."CompanyKey" = p_company;
      v_msg := replace(replace(a."Message", '[학생이름]', m."MemberName"), '[학부모이름]', COALESCE(NULLIF(m."MotherName", ''), m."FatherName"));
      FOREACH v_phone IN ARRAY CASE a."ReceiverDiv" WHEN '1' THEN ARRAY[m."MobileC"] WHEN '2' THEN ARRAY[m."MobileP", m."MobileC"] ELSE ARRAY[m."MobileP"] END LOOP
        CONTINUE WHEN length(regexp_replace(COALESCE(v_phone, ''), '\D', '', 'g')) < 10;
        EXIT WHEN company_sms_remain(p_company) < v_price;
        INSERT INTO "Sms_Tran" ("CompanyKey", "MemberIdx", "SendDiv", "TR_PHONE", "TR_CALLBACK", "TR_MSG", "Price")
        VALUES (p_company, p_member, '출결', regexp_replace(v_phone, '\D', '', 'g'), a."CallBack", v_msg, v_price);
      END LOOP;
    END IF;
  END IF;
  RETURN v_idx;
END $$;

---------------------------------------------------------------------------------------------
-- Combos (mdCommonFunction.fnSetAutoCombo: column 0 the value, column 1 the text)
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Default_SchoolDiv_SELECT"() RETURNS TABLE("SchoolDiv" varchar, "SchoolDivText" varchar)
LANGUAGE sql STABLE AS $$ SELECT "SchoolDiv", "SchoolDivText" FROM "Default_SchoolDiv" ORDER BY "SortNum" $$;
CREATE OR REPLACE FUNCTION "SP_Default_PasswredQuestion_SELECT"() RETURNS TABLE("PasswordQuestionIdx" integer, "PasswordQuestion" varchar)
LANGUAGE sql STABLE AS $$ SELECT "PasswordQuestionIdx", "PasswordQuestion" FROM "Default_PasswordQuestion" ORDER BY 1 $$;
CREATE OR REPLACE FUNCTION "SP_Member_Attend_Div_SELECT"() RETURNS TABLE("AttendDiv" varchar, "StatusText" varchar, "ColorNumber" integer)
LANGUAGE sql STABLE AS $$ SELECT "AttendDiv", "StatusText", "ColorNumber" FROM "Member_Attend_Div" ORDER BY "SortNum" $$;
CREATE OR REPLACE FUNCTION "SP_Member_Status_SELECT"() RETURNS TABLE("MemberStatus" varchar, "StatusText" varchar, "ColorNumber" integer)
LANGUAGE sql STABLE AS $$ SELECT "MemberStatus", "StatusText", "ColorNumber" FROM "Member_Status" ORDER BY "SortNum" $$;
CREATE OR REPLACE FUNCTION "SP_Member_Subject_Status_SELECT"() RETURNS TABLE("SubjectStatus" varchar, "StatusText" varchar, "ColorNumber" integer)
LANGUAGE sql STABLE AS $$ SELECT "SubjectStatus", "StatusText", "ColorNumber" FROM "Member_Subject_Status" ORDER BY "SortNum" $$;
CREATE OR REPLACE FUNCTION "SP_Member_Counsel_Div_SELECT"() RETURNS TABLE("CounselDiv" varchar, "CounselDivText" varchar)
LANGUAGE sql STABLE AS $$ SELECT "CounselDiv", "CounselDivText" FROM "Member_Counsel_Div" ORDER BY "SortNum" $$;
CREATE OR REPLACE FUNCTION "SP_User_JobLogDiv_SELECT"() RETURNS TABLE("JobLogDiv" char(1), "JobLogText" varchar)
LANGUAGE sql STABLE AS $$ SELECT "JobLogDiv", "JobLogText" FROM "User_JobLogDiv" ORDER BY 1 $$;
CREATE OR REPLACE FUNCTION "SP_Company_Status_SELECT_FOR_Combo"() RETURNS TABLE("CompanyStatus" varchar, "CompanyStatusText" varchar)
LANGUAGE sql STABLE AS $$ SELECT "CompanyStatus", "CompanyStatusText" FROM "Company_Status" ORDER BY length("CompanyStatus") DESC, 1 $$;
CREATE OR REPLACE FUNCTION "SP_Company_Info_div_SELECT_FOR_Combo"() RETURNS TABLE("CompanyDiv" varchar, "CompanyDivText" varchar)
LANGUAGE sql STABLE AS $$ SELECT "CompanyDiv", "CompanyDivText" FROM "Company_Div" ORDER BY "SortNum" $$;
CREATE OR REPLACE FUNCTION "SP_MEMBER_PAY_DIV_SELECT_FOR_COMBO"() RETURNS TABLE("PaymentDiv" varchar, "PaymentDivText" varchar)
LANGUAGE sql STABLE AS $$ SELECT "PaymentDiv", "PaymentDivText" FROM "Member_Pay_Div" ORDER BY "SortNum" $$;
-- also read by frmWmPriceHelp for its other columns
CREATE OR REPLACE FUNCTION "SP_WiseMentor_TestDiv_SELECT"()
RETURNS TABLE("WmDivIdx" integer, "WmTestName" varchar, "WmTestKey" varchar, "PriceAcademy" integer, "PriceTalnemex" integer)
LANGUAGE sql STABLE AS $$ SELECT "WmDivIdx", "WmTestName", "WmTestKey", "PriceAcademy", "PriceTalnemex" FROM "WiseMentor_TestDiv" ORDER BY 1 $$;
CREATE OR REPLACE FUNCTION "Velsaza"."SP_3000_KSNET_CARD_DEFINE_SELECT"("CardCode" varchar DEFAULT NULL)
RETURNS TABLE("CardCode" varchar, "CompanyName" varchar)
LANGUAGE sql STABLE AS $$
  SELECT d."CardCode", d."CompanyName" FROM "Velsaza"."KSNET_Card_Define" d WHERE COALESCE($1, '') = '' OR d."CardCode" = $1 ORDER BY 1
$$;
CREATE OR REPLACE FUNCTION "Velsaza"."SP_3000_KSNET_RESPONSE_DEFINE_SELECT"("ResCode" varchar DEFAULT NULL)
RETURNS TABLE("ResCode" varchar, "ResText" varchar)
LANGUAGE sql STABLE AS $$ SELECT d."ResCode", d."ResText" FROM "Velsaza"."KSNET_Response_Define" d WHERE d."ResCode" = $1 $$;
-- the company's own lists (CompanyKey passed)
CREATE OR REPLACE FUNCTION "SP_Company_Subject_SELECT"("CompanyKey" varchar DEFAULT NULL) RETURNS TABLE("SubjectIdx" integer, "Subject" varchar)
LANGUAGE sql STABLE AS $$ SELECT "SubjectIdx", "Subject" FROM "Company_Subject" WHERE "CompanyKey" = $1 AND NOT "DeleteTF" AND "DoTF" ORDER BY "OrderNum", 1 $$;
CREATE OR REPLACE FUNCTION "SP_Company_MemberGrade_SELECT"("CompanyKey" varchar DEFAULT NULL) RETURNS TABLE("GradeIdx" integer, "GradeName" varchar)
LANGUAGE sql STABLE AS $$ SELECT "GradeIdx", "GradeName" FROM "Company_MemberGrade" WHERE "CompanyKey" = $1 AND NOT "DeleteTF" ORDER BY "OrderNum", 1 $$;
CREATE OR REPLACE FUNCTION "SP_Company_ClassRoom_SELECT"("CompanyKey" varchar DEFAULT NULL) RETURNS TABLE("ClassRoomIdx" integer, "ClassRoom" varchar)
LANGUAGE sql STABLE AS $$ SELECT "ClassRoomIdx", "ClassRoom" FROM "Company_ClassRoom" WHERE "CompanyKey" = $1 AND NOT "DeleteTF" ORDER BY "OrderNum", 1 $$;
CREATE OR REPLACE FUNCTION "SP_Company_Teacher_SELECT"("CompanyKey" varchar DEFAULT NULL) RETURNS TABLE("TeacherIdx" integer, "Teacher" varchar)
LANGUAGE sql STABLE AS $$ SELECT "TeacherIdx", "Teacher" FROM "Company_Teacher" WHERE "CompanyKey" = $1 AND NOT "DeleteTF" ORDER BY 1 $$;
CREATE OR REPLACE FUNCTION "SP_Company_AttendTime_SELECT_FOR_Combo"("CompanyKey" varchar DEFAULT NULL) RETURNS TABLE("AttendTimeIdx" integer, "AttendTimeTitle" varchar)
LANGUAGE sql STABLE AS $$ SELECT "AttendTimeIdx", "AttendTimeTitle" FROM "Company_AttendTime" WHERE "CompanyKey" = $1 AND NOT "DeleteTF" ORDER BY 1 $$;
