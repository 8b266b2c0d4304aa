-- 25_attend.sql: the attendance procedures: removal, the attendance desk
-- (frmMainAttendManager) and its skins, the lists by time / daily / monthly / attendance book,
-- the members' weekly attend times (frmAttendRuleTime, frmMemberAttendTime).
-- Week days: "Member_WeekAttendTime"."WeekNumber" is 1 = Sunday .. 7 = Saturday; the _Modify
-- procedures speak 0 = Sunday .. 6 = Saturday as frmAttendMemberMonthly indexes them.

---------------------------------------------------------------------------------------------
-- Helpers (not stored procedures of the code)
---------------------------------------------------------------------------------------------
-- the member passes a list's status and keyword filters
CREATE OR REPLACE FUNCTION attend_member_match(m "Member", p_status varchar, p_keyword varchar) RETURNS boolean
LANGUAGE sql STABLE AS $$
  SELECT NOT m."DeleteTF" AND (COALESCE(p_status, '') = '' OR m."MemberStatus" = p_status)
     AND (COALESCE(p_keyword, '') = '' OR m."MemberName" LIKE '%' || p_keyword || '%' OR m."NickName" LIKE '%' || p_keyword || '%'
          OR m."SchoolID" LIKE '%' || p_keyword || '%' OR m."MobileC" LIKE '%' || p_keyword || '%' OR m."MobileP" LIKE '%' || p_keyword || '%');
$$;

-- the member (and subject) filter of the lists: subject/teacher/classroom 0 = all
CREATE OR REPLACE FUNCTION attend_subject_match(p_member integer, p_subject integer, p_teacher integer, p_room integer) RETURNS boolean
LANGUAGE sql STABLE AS $$
  SELECT (COALESCE(p_subject, 0) = 0 AND COALESCE(p_teacher, 0) = 0 AND COALESCE(p_room, 0) = 0)
      OR EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberIdx" = p_member AND NOT s."DeleteTF"
                   AND (COALESCE(p_subject, 0) = 0 OR s."SubjectIdx" = p_subject)
                   AND (COALESCE(p_teacher, 0) = 0 OR s."TeacherIdx" = p_teacher)
                   AND (COALESCE(p_room, 0) = 0 OR s."ClassRoomIdx" = p_room));
$$;

---------------------------------------------------------------------------------------------
-- Removal (FUNC_MEMBER.fnAttendDelete): ExecuteScalar > 0 removed, 0 nothing to remove
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ATTEND_DELETE"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "MemberSubjectIdx" integer DEFAULT NULL, "AttendIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (UPDATE "Member_Attend" a SET "DeleteTF" = true
             WHERE a."AttendIdx" = $4 AND a."CompanyKey" = $1 AND a."MemberIdx" = $2 AND NOT a."DeleteTF" RETURNING 1)
  SELECT count(*)::integer FROM d;
$$;

---------------------------------------------------------------------------------------------
-- The attendance desk: who a number / card / fingerprint is and what to record now.
-- AttendDiv '' means nothing is recorded (ResultText says why). Rules, against the member's
-- week time of today (member mode: earliest enter / latest leave of the member's subjects):
-- no entry yet today -> A, or B when LateCheckTF and later than enter + LateAlramMinite;
-- entered -> refused within HomeLimite minutes, else D, or C before leave - EarlyAlramMinite;
-- gone home -> refused. SmsTF: the company's auto-SMS of that division is on for the member.
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ATTEND_SELECT_FOR_AttendManager"("CompanyKey" varchar DEFAULT NULL,
  "SearchDiv" varchar DEFAULT NULL, "Keyword" varchar DEFAULT NULL, "FingerImage" bytea DEFAULT NULL)
RETURNS TABLE("MemberIdx" integer, "MemberName" varchar, "MemberSubjectIdx" integer, "AttendDiv" varchar, "StatusText" varchar,
              "ResultText" varchar, "SmsTF" boolean)
LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE
  p_company varchar := "CompanyKey"; p_div varchar := COALESCE("SearchDiv", ''); p_key varchar := trim(COALESCE("Keyword", ''));
  p_finger bytea := "FingerImage";
  m "Member"; cfg record; v_ms integer := 0; v_enter time; v_out time; v_late boolean := false;
  v_last record; v_div varchar; v_text varchar;
BEGIN
  SELECT x.* INTO m FROM "Member" x
  WHERE x."CompanyKey" = p_company AND NOT x."DeleteTF" AND x."MemberStatus" <> 'Q' AND (
        (p_div = 'B' AND p_key <> '' AND x."SchoolID" = p_key)
     OR (p_div = 'C' AND length(p_key) >= 4 AND x."MobileC" = regexp_replace(p_key, '\D', '', 'g'))
     OR (p_div = 'D' AND length(p_key) >= 4 AND x."MobileP" = regexp_replace(p_key, '\D', '', 'g'))
     OR (p_div = 'E' AND length(p_key) = 7 AND right(regexp_replace(x."Jumin", '\D', '', 'g'), 7) = p_key)
     OR (p_div = 'RF' AND p_key <> '' AND (x."RfCardNumber" = p_key OR x."RfCardNumberReal" = p_key))
     OR (p_div = 'BC' AND p_key <> '' AND x."BarcodeNumber" = p_key)
     OR (p_div = 'FP' AND p_finger IS NOT NULL AND EXISTS (SELECT 1 FROM "Member_FingerPrint" f WHERE f."MemberIdx" = x."MemberIdx"
                                                           AND (f."FingerImage1" = p_finger OR f."FingerImage2" = p_finger))))
  ORDER BY x."MemberIdx" LIMIT 1;
  IF NOT FOUND THEN
    RETURN QUERY SELECT 0, ''::varchar, 0, ''::varchar, ''::varchar, '등록되지 않은 번호입니다.'::varchar, false; RETURN;
  END IF;
  SELECT COALESCE(g."LateAlramMinite", 10) AS late, COALESCE(g."EarlyAlramMinite", 10) AS early,
         COALESCE(g."HomeLimite", 60) AS home, COALESCE(g."AttendCheckClassTF", false) AS classtf
  INTO cfg FROM "Company" c LEFT JOIN "Company_Cfg" g ON g."CompanyKey" = c."CompanyKey" WHERE c."CompanyKey" = p_company;

  SELECT min(CASE WHEN w."TimeEnter" ~ '^\d{1,2}:\d{2}$' THEN w."TimeEnter"::time END),
         max(CASE WHEN w."TimeOut" ~ '^\d{1,2}:\d{2}$' THEN w."TimeOut"::time END), bool_or(w."LateCheckTF"),
         CASE WHEN cfg.classtf THEN min(s."MemberSubjectIdx") ELSE 0 END
  INTO v_enter, v_out, v_late, v_ms
  FROM "Member_Subject" s JOIN "Member_WeekAttendTime" w ON w."MemberSubjectIdx" = s."MemberSubjectIdx" AND w."AttendTF"
                                                        AND w."WeekNumber" = extract(dow FROM now())::integer + 1
  WHERE s."MemberIdx" = m."MemberIdx" AND NOT s."DeleteTF" AND s."SubjectStatus" = 'A';
  v_ms := COALESCE(v_ms, 0);

  SELECT a."AttendDiv", a."RegDate" INTO v_last FROM "Member_Attend" a
  WHERE a."MemberIdx" = m."MemberIdx" AND NOT a."DeleteTF" AND a."AttendDiv" <> 'E'
    AND a."RegDate" >= current_date AND a."RegDate" < current_date + 1 AND (NOT cfg.classtf OR a."MemberSubjectIdx" = v_ms)
  ORDER BY a."RegDate" DESC, a."AttendIdx" DESC LIMIT 1;
  IF NOT FOUND THEN
    v_div := CASE WHEN COALESCE(v_late, false) AND v_enter IS NOT NULL
                   AND localtimestamp > current_date + v_enter + make_interval(mins => cfg.late) THEN 'B' ELSE 'A' END;
  ELSIF v_last."AttendDiv" IN ('A', 'B') THEN
    IF localtimestamp < v_last."RegDate" + make_interval(mins => cfg.home) THEN
      v_text := '이미 등원하였습니다.';
    ELSE
      v_div := CASE WHEN v_out IS NOT NULL AND localtimestamp < current_date + v_out - make_interval(mins => cfg.early) THEN 'C' ELSE 'D' END;
    END IF;
  ELSE
    v_text := '이미 하원하였습니다.';
  END IF;
  RETURN QUERY
    SELECT m."MemberIdx", m."MemberName", v_ms, COALESCE(v_div, '')::varchar, COALESCE(d."StatusText", '')::varchar,
           COALESCE(v_text, m."MemberName" || ' ' || d."StatusText")::varchar,
           COALESCE(v_div IS NOT NULL AND NOT m."SmsDenyTF" AND (SELECT s."UseTF" FROM "Company_AutoSms" s
                    WHERE s."CompanyKey" = p_company AND s."SmsDiv" = v_div), false)
    FROM (SELECT 1) one LEFT JOIN "Member_Attend_Div" d ON d."AttendDiv" = v_div;
END $$;

---------------------------------------------------------------------------------------------
-- Skins of the desk (frmMainAttendManagerSkinReg, mdCommonFunction.fnSetComboAttendSkin)
---------------------------------------------------------------------------------------------
-- AttendSkinIdx 0 adds a skin, else changes it; ExecuteScalar gets its index
CREATE OR REPLACE FUNCTION "SP_Program_Attend_Skin_INSERT"("AttendSkinIdx" integer DEFAULT 0, "SkinTitle" varchar DEFAULT NULL,
  "SizeWidth" integer DEFAULT NULL, "SizeHeight" integer DEFAULT NULL, "FileName" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v_idx integer := COALESCE($1, 0);
BEGIN
  IF v_idx > 0 THEN
    UPDATE "Program_Attend_Skin" k SET "SkinTitle" = COALESCE($2, ''), "SizeWidth" = COALESCE($3, 0), "SizeHeight" = COALESCE($4, 0),
           "FileName" = COALESCE($5, '') WHERE k."AttendSkinIdx" = v_idx;
    RETURN CASE WHEN FOUND THEN v_idx ELSE 0 END;
  END IF;
  INSERT INTO "Program_Attend_Skin" ("SkinTitle", "SizeWidth", "SizeHeight", "FileName")
  VALUES (COALESCE($2, ''), COALESCE($3, 0), COALESCE($4, 0), COALESCE($5, '')) RETURNING "Program_Attend_Skin"."AttendSkinIdx" INTO v_idx;
  RETURN v_idx;
END $$;

CREATE OR REPLACE FUNCTION "SP_Program_Attend_Skin_SELECT_FOR_Manager"("AttendSkinIdx" integer DEFAULT NULL)
RETURNS TABLE("AttendSkinIdx" integer, "SkinTitle" varchar, "FormWidth" integer, "FormHeight" integer, "FileName" varchar)
LANGUAGE sql STABLE AS $$
  SELECT k."AttendSkinIdx", k."SkinTitle", k."SizeWidth", k."SizeHeight", k."FileName" FROM "Program_Attend_Skin" k WHERE k."AttendSkinIdx" = $1;
$$;

CREATE OR REPLACE FUNCTION "SP_UP_Program_Attend_Skin_SELECT_FOR_Combo"("IsNew" integer DEFAULT NULL)
RETURNS TABLE("AttendSkinIdx" integer, "SkinTitle" varchar, "SizeWidth" integer, "SizeHeight" integer, "FileName" varchar)
LANGUAGE sql STABLE AS $$
  SELECT k."AttendSkinIdx", k."SkinTitle", k."SizeWidth", k."SizeHeight", k."FileName" FROM "Program_Attend_Skin" k
  WHERE COALESCE($1, 0) = 0 OR k."IsNew" = $1 ORDER BY k."AttendSkinIdx";
$$;

---------------------------------------------------------------------------------------------
-- Lists
---------------------------------------------------------------------------------------------
-- by time (frmAttendByTime): one row per record, newest first; AttendDiv '' = all
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ATTEND_SELECT_FOR_LIST"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT NULL,
  "SubjectIdx" integer DEFAULT 0, "TeacherIdx" integer DEFAULT 0, "AttendDiv" varchar DEFAULT NULL,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT NULL)
RETURNS TABLE("AttendIdx" integer, "MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar,
              "NickName" varchar, "MobileC" varchar, "MobileP" varchar, "SchoolName" varchar, "SchoolDivText" varchar,
              "SchoolGrade" integer, "SchoolClass" integer, "SchoolNumber" varchar, "SubjectName" varchar, "RegDate" timestamp,
              "AttendDiv" varchar, "StatusText" varchar, "AttendWay" varchar, "WayText" varchar, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT a."AttendIdx", m."MemberIdx", a."MemberSubjectIdx", m."SchoolID", m."MemberName", m."NickName", m."MobileC", m."MobileP",
         m."SchoolName", COALESCE(sd."SchoolDivText", '')::varchar, m."SchoolGrade", m."SchoolClass", m."SchoolNumber",
         COALESCE(cs."Subject", '')::varchar, a."RegDate", a."AttendDiv", COALESCE(d."StatusText", '')::varchar, a."AttendWay",
         COALESCE(w."WayText", '')::varchar, a."EtcMemo"
  FROM "Member_Attend" a JOIN "Member" m ON m."MemberIdx" = a."MemberIdx"
  LEFT JOIN "Default_SchoolDiv" sd ON sd."SchoolDiv" = m."SchoolDiv"
  LEFT JOIN "Company_Subject" cs ON cs."SubjectIdx" = a."SubjectIdx" AND a."SubjectIdx" > 0
  LEFT JOIN "Member_Attend_Div" d ON d."AttendDiv" = a."AttendDiv"
  LEFT JOIN "Member_Attend_Way" w ON w."AttendWay" = a."AttendWay"
  WHERE a."CompanyKey" = $1 AND NOT a."DeleteTF" AND attend_member_match(m, $2, $8)
    AND (COALESCE($3, 0) = 0 OR a."SubjectIdx" = $3)
    AND (COALESCE($4, 0) = 0 OR EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberIdx" = m."MemberIdx" AND s."TeacherIdx" = $4 AND NOT s."DeleteTF"))
    AND (COALESCE($5, '') = '' OR a."AttendDiv" = $5)
    AND ($6 IS NULL OR a."RegDate" >= $6) AND ($7 IS NULL OR a."RegDate" <= $7)
  ORDER BY a."RegDate" DESC, a."AttendIdx" DESC;
$$;

-- daily, one row per attendance record (frmAttendDaliy.fnUpdateList1), by member (and subject)
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ATTEND_SELECT_FOR_LISTDALIY"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT NULL,
  "SubjectIdx" integer DEFAULT 0, "TeacherIdx" integer DEFAULT 0, "ClassRoomIdx" integer DEFAULT 0,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT NULL)
RETURNS TABLE("AttendIdx" integer, "MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar,
              "Subject" varchar, "ClassRoom" varchar, "Teacher" varchar, "TimeEnter" varchar, "TimeOut" varchar,
              "AttendDiv" varchar, "RegDate" timestamp, "StatusText" varchar, "ColorNumber" integer)
LANGUAGE sql STABLE AS $$
  SELECT a."AttendIdx", m."MemberIdx", a."MemberSubjectIdx", m."SchoolID", m."MemberName",
         COALESCE(cs."Subject", '')::varchar, COALESCE(r."ClassRoom", '')::varchar, COALESCE(t."Teacher", '')::varchar,
         COALESCE(w."TimeEnter", '')::varchar, COALESCE(w."TimeOut", '')::varchar,
         a."AttendDiv", a."RegDate", COALESCE(d."StatusText", '')::varchar, COALESCE(d."ColorNumber", -16777216)
  FROM "Member_Attend" a JOIN "Member" m ON m."MemberIdx" = a."MemberIdx"
  LEFT JOIN "Member_Subject" s ON s."MemberSubjectIdx" = a."MemberSubjectIdx"
  LEFT JOIN "Company_Subject" cs ON cs."SubjectIdx" = s."SubjectIdx"
  LEFT JOIN "Company_ClassRoom" r ON r."ClassRoomIdx" = s."ClassRoomIdx"
  LEFT JOIN "Company_Teacher" t ON t."TeacherIdx" = s."TeacherIdx"
  LEFT JOIN "Member_WeekAttendTime" w ON w."MemberSubjectIdx" = a."MemberSubjectIdx" AND w."WeekNumber" = extract(dow FROM a."RegDate")::integer + 1
  LEFT JOIN "Member_Attend_Div" d ON d."AttendDiv" = a."AttendDiv"
  WHERE a."CompanyKey" = $1 AND NOT a."DeleteTF" AND attend_member_match(m, $2, $8) AND attend_subject_match(m."MemberIdx", $3, $4, $5)
    AND ($6 IS NULL OR a."RegDate" >= $6) AND ($7 IS NULL OR a."RegDate" <= $7)
  ORDER BY m."MemberIdx", a."MemberSubjectIdx", a."RegDate";
$$;

-- daily, one row per member (member mode: MemberSubjectIdx 0) or per member subject (class mode)
-- with the week time of the day and the day's entry and leave records
CREATE OR REPLACE FUNCTION attend_daily(p_company varchar, p_status varchar, p_subject integer, p_teacher integer, p_room integer,
  p_start timestamp, p_end timestamp, p_keyword varchar, p_class boolean)
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar, "NickName" varchar,
              "MobileC" varchar, "MobileP" varchar, "Subject" varchar, "ClassRoom" varchar, "Teacher" varchar,
              "AttendTF" boolean, "TimeEnter" varchar, "TimeOut" varchar,
              "RegDateEnter" timestamp, "StatusTextEnter" varchar, "ColorNumberEnter" integer,
              "RegDateOut" timestamp, "StatusTextOut" varchar, "ColorNumberOut" integer)
LANGUAGE sql STABLE AS $$
  WITH rows AS (
    SELECT m.*, COALESCE(s."MemberSubjectIdx", 0) AS ms, COALESCE(cs."Subject", '') AS subj, COALESCE(r."ClassRoom", '') AS room,
           COALESCE(t."Teacher", '') AS teacher
    FROM "Member" m
    LEFT JOIN "Member_Subject" s ON p_class AND s."MemberIdx" = m."MemberIdx" AND NOT s."DeleteTF"
                                AND (COALESCE(p_subject, 0) = 0 OR s."SubjectIdx" = p_subject)
                                AND (COALESCE(p_teacher, 0) = 0 OR s."TeacherIdx" = p_teacher)
                                AND (COALESCE(p_room, 0) = 0 OR s."ClassRoomIdx" = p_room)
    LEFT JOIN "Company_Subject" cs ON cs."SubjectIdx" = s."SubjectIdx"
    LEFT JOIN "Company_ClassRoom" r ON r."ClassRoomIdx" = s."ClassRoomIdx"
    LEFT JOIN "Company_Teacher" t ON t."TeacherIdx" = s."TeacherIdx"
    WHERE m."CompanyKey" = p_company AND attend_member_match(m, p_status, p_keyword)
      AND (p_class OR attend_subject_match(m."MemberIdx", p_subject, p_teacher, p_room))
      AND (NOT p_class OR s."MemberSubjectIdx" IS NOT NULL))
  SELECT x."MemberIdx", x.ms, x."SchoolID", x."MemberName", x."NickName", x."MobileC", x."MobileP", x.subj::varchar, x.room::varchar, x.teacher::varchar,
         COALESCE(wt.tf, false), COALESCE(wt.te, '')::varchar, COALESCE(wt.tout, '')::varchar,
         en."RegDate", COALESCE(en."StatusText", '')::varchar, COALESCE(en."ColorNumber", -16777216),
         ou."RegDate", COALESCE(ou."StatusText", '')::varchar, COALESCE(ou."ColorNumber", -16777216)
  FROM rows x
  LEFT JOIN LATERAL (SELECT bool_or(w."AttendTF") AS tf, min(w."TimeEnter") FILTER (WHERE w."AttendTF") AS te,
                            max(w."TimeOut") FILTER (WHERE w."AttendTF") AS tout
                     FROM "Member_WeekAttendTime" w JOIN "Member_Subject" s ON s."MemberSubjectIdx" = w."MemberSubjectIdx" AND NOT s."DeleteTF"
                     WHERE s."MemberIdx" = x."MemberIdx" AND (x.ms = 0 OR s."MemberSubjectIdx" = x.ms)
                       AND w."WeekNumber" = extract(dow FROM COALESCE(p_start, now()))::integer + 1) wt ON true
  LEFT JOIN LATERAL (SELECT a."RegDate", d."StatusText", d."ColorNumber" FROM "Member_Attend" a JOIN "Member_Attend_Div" d ON d."AttendDiv" = a."AttendDiv"
                     WHERE a."MemberIdx" = x."MemberIdx" AND NOT a."DeleteTF" AND a."AttendDiv" IN ('A', 'B', 'E')
                       AND (x.ms = 0 OR a."MemberSubjectIdx" = x.ms)
                       AND (p_start IS NULL OR a."RegDate" >= p_start) AND (p_end IS NULL OR a."RegDate" <= p_end)
                     ORDER BY a."RegDate" DESC LIMIT 1) en ON true
  LEFT JOIN LATERAL (SELECT a."RegDate", d."StatusText", d."ColorNumber" FROM "Member_Attend" a JOIN "Member_Attend_Div" d ON d."AttendDiv" = a."AttendDiv"
                     WHERE a."MemberIdx" = x."MemberIdx" AND NOT a."DeleteTF" AND a."AttendDiv" IN ('C', 'D')
                       AND (x.ms = 0 OR a."MemberSubjectIdx" = x.ms)
                       AND (p_start IS NULL OR a."RegDate" >= p_start) AND (p_end IS NULL OR a."RegDate" <= p_end)
                     ORDER BY a."RegDate" DESC LIMIT 1) ou ON true
  ORDER BY x."MemberName", x."MemberIdx", x.ms;
$$;

CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ATTEND_SELECT_FOR_LISTDAILY_MEMBER"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT NULL,
  "SubjectIdx" integer DEFAULT 0, "TeacherIdx" integer DEFAULT 0, "ClassRoomIdx" integer DEFAULT 0,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT NULL)
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar, "NickName" varchar,
              "MobileC" varchar, "MobileP" varchar, "Subject" varchar, "ClassRoom" varchar, "Teacher" varchar,
              "AttendTF" boolean, "TimeEnter" varchar, "TimeOut" varchar,
              "RegDateEnter" timestamp, "StatusTextEnter" varchar, "ColorNumberEnter" integer,
              "RegDateOut" timestamp, "StatusTextOut" varchar, "ColorNumberOut" integer)
LANGUAGE sql STABLE AS $$ SELECT * FROM attend_daily($1, $2, $3, $4, $5, $6, $7, $8, false) $$;

CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ATTEND_SELECT_FOR_LISTDAILY_CLASS"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT NULL,
  "SubjectIdx" integer DEFAULT 0, "TeacherIdx" integer DEFAULT 0, "ClassRoomIdx" integer DEFAULT 0,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT NULL)
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar, "NickName" varchar,
              "MobileC" varchar, "MobileP" varchar, "Subject" varchar, "ClassRoom" varchar, "Teacher" varchar,
              "AttendTF" boolean, "TimeEnter" varchar, "TimeOut" varchar,
              "RegDateEnter" timestamp, "StatusTextEnter" varchar, "ColorNumberEnter" integer,
              "RegDateOut" timestamp, "StatusTextOut" varchar, "ColorNumberOut" integer)
LANGUAGE sql STABLE AS $$ SELECT * FROM attend_daily($1, $2, $3, $4, $5, $6, $7, $8, true) $$;

-- monthly (frmAttendMemberMonthly): the member's records of the month, oldest first
CREATE OR REPLACE FUNCTION "SP_UP_Member_Attend_SELECT_FOR_MonthlyAttend"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS TABLE("AttendIdx" integer, "RegDay" timestamp, "RegDate" timestamp, "AttendDiv" varchar, "StatusText" varchar, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT a."AttendIdx", date_trunc('day', a."RegDate"), a."RegDate", a."AttendDiv", COALESCE(d."StatusText", '')::varchar, a."EtcMemo"
  FROM "Member_Attend" a LEFT JOIN "Member_Attend_Div" d ON d."AttendDiv" = a."AttendDiv"
  WHERE a."CompanyKey" = $1 AND a."MemberIdx" = $2 AND NOT a."DeleteTF"
    AND ($3 IS NULL OR a."RegDate" >= $3) AND ($4 IS NULL OR a."RegDate" <= $4)
  ORDER BY a."RegDate", a."AttendIdx";
$$;

-- a member's week times: 7 rows (WeekNumber 0 = Sunday .. 6) per active member subject, or of one
-- subject; days on come last so that a list keeping the last row per day shows them
CREATE OR REPLACE FUNCTION "SP_Member_WeekAttendTime_SELECT_FOR_Modify"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "MemberSubjectIdx" integer DEFAULT 0)
RETURNS TABLE("MemberSubjectIdx" integer, "Subject" varchar, "WeekNumber" integer, "AttendTF" boolean, "LateCheckTF" boolean,
              "TimeEnter" varchar, "TimeOut" varchar)
LANGUAGE sql STABLE AS $$
  SELECT s."MemberSubjectIdx", COALESCE(cs."Subject", '')::varchar, g.n, COALESCE(w."AttendTF", false), COALESCE(w."LateCheckTF", false),
         COALESCE(w."TimeEnter", '')::varchar, COALESCE(w."TimeOut", '')::varchar
  FROM "Member_Subject" s CROSS JOIN generate_series(0, 6) g(n)
  LEFT JOIN "Company_Subject" cs ON cs."SubjectIdx" = s."SubjectIdx"
  LEFT JOIN "Member_WeekAttendTime" w ON w."MemberSubjectIdx" = s."MemberSubjectIdx" AND w."WeekNumber" = g.n + 1
  WHERE s."CompanyKey" = $1 AND s."MemberIdx" = $2 AND NOT s."DeleteTF"
    AND (CASE WHEN COALESCE($3, 0) = 0 THEN s."SubjectStatus" <> 'B' ELSE s."MemberSubjectIdx" = $3 END)
  ORDER BY g.n, COALESCE(w."AttendTF", false), s."MemberSubjectIdx";
$$;

-- saves one day (WeekNumber 0 = Sunday .. 6) of a member subject's week times; ExecuteScalar 1,
-- or -1 when the subject is not the member's
CREATE OR REPLACE FUNCTION "SP_Member_WeekAttendTime_UPDATE"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "MemberSubjectIdx" integer DEFAULT NULL, "WeekNumber" integer DEFAULT NULL, "AttendTF" boolean DEFAULT false,
  "LateCheckTF" boolean DEFAULT false, "TimeEnter" varchar DEFAULT NULL, "TimeOut" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
BEGIN
  IF NOT EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberSubjectIdx" = $3 AND s."MemberIdx" = $2 AND s."CompanyKey" = $1)
     OR $4 NOT BETWEEN 0 AND 6 THEN
    RETURN -1;
  END IF;
  INSERT INTO "Member_WeekAttendTime" ("MemberSubjectIdx", "WeekNumber", "CompanyKey", "MemberIdx", "AttendTF", "LateCheckTF", "TimeEnter", "TimeOut")
  VALUES ($3, $4 + 1, $1, $2, COALESCE($5, false), COALESCE($6, false), COALESCE($7, ''), COALESCE($8, ''))
  ON CONFLICT ("MemberSubjectIdx", "WeekNumber") DO UPDATE
    SET "AttendTF" = EXCLUDED."AttendTF", "LateCheckTF" = EXCLUDED."LateCheckTF", "TimeEnter" = EXCLUDED."TimeEnter", "TimeOut" = EXCLUDED."TimeOut";
  RETURN 1;
END $$;

-- rule times (frmAttendRuleTime): per member subject its set days (WeekNumber 1 = Sunday .. 7);
-- a member or subject without any gives one row with WeekNumber 0. Member mode (AttendClassTF
-- false) lists the member's subjects all the same: the times belong to them.
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_SELECT_FOR_WEEKATTENDTIME"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT NULL,
  "MemberGradeIdx" integer DEFAULT 0, "Keyword" varchar DEFAULT NULL, "AttendClassTF" boolean DEFAULT false)
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar, "NickName" varchar,
              "Subject" varchar, "LateCheckTF" boolean, "WeekNumber" integer, "AttendTF" boolean, "TimeEnter" varchar, "TimeOut" varchar)
LANGUAGE sql STABLE AS $$
  SELECT m."MemberIdx", COALESCE(s."MemberSubjectIdx", 0), m."SchoolID", m."MemberName", m."NickName", COALESCE(cs."Subject", '')::varchar,
         COALESCE(bool_or(w."LateCheckTF") OVER (PARTITION BY s."MemberSubjectIdx"), false), COALESCE(w."WeekNumber", 0),
         COALESCE(w."AttendTF", false), COALESCE(w."TimeEnter", '')::varchar, COALESCE(w."TimeOut", '')::varchar
  FROM "Member" m
  LEFT JOIN "Member_Subject" s ON s."MemberIdx" = m."MemberIdx" AND NOT s."DeleteTF" AND s."SubjectStatus" <> 'B'
  LEFT JOIN "Company_Subject" cs ON cs."SubjectIdx" = s."SubjectIdx"
  LEFT JOIN "Member_WeekAttendTime" w ON w."MemberSubjectIdx" = s."MemberSubjectIdx"
  WHERE m."CompanyKey" = $1 AND attend_member_match(m, $2, $4) AND (COALESCE($3, 0) = 0 OR m."GradeIdx" = $3)
  ORDER BY m."MemberName", m."MemberIdx", s."MemberSubjectIdx", w."WeekNumber";
$$;

-- attendance book (frmAttendAttendBook): the members, ascending MemberIdx
CREATE OR REPLACE FUNCTION "SP_MEMBER_ATTEND_SELECT_FOR_ATTENDTABLE_MEMBERLIST"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT NULL,
  "SubjectIdx" integer DEFAULT 0, "TeacherIdx" integer DEFAULT 0, "MemberGradeIdx" integer DEFAULT 0, "StartDate" timestamp DEFAULT NULL,
  "Keyword" varchar DEFAULT NULL, "MemberSubjectStatus" boolean DEFAULT false)
RETURNS TABLE("MemberIdx" integer, "SchoolID" varchar, "MemberName" varchar, "NickName" varchar, "MobileC" varchar, "MobileP" varchar, "GradeName" varchar)
LANGUAGE sql STABLE AS $$
  SELECT m."MemberIdx", m."SchoolID", m."MemberName", m."NickName", m."MobileC", m."MobileP", COALESCE(g."GradeName", '')::varchar
  FROM "Member" m LEFT JOIN "Company_MemberGrade" g ON g."GradeIdx" = m."GradeIdx"
  WHERE m."CompanyKey" = $1 AND attend_member_match(m, $2, $7) AND attend_subject_match(m."MemberIdx", $3, $4, 0)
    AND (COALESCE($5, 0) = 0 OR m."GradeIdx" = $5)
    AND (NOT COALESCE($8, false) OR EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberIdx" = m."MemberIdx" AND NOT s."DeleteTF" AND s."SubjectStatus" = 'A'))
  ORDER BY m."MemberIdx";
$$;

-- attendance book: the records of the month, ascending MemberIdx then date
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_ATTEND_SELECT_FOR_ATTENDTABLE_ATTEND"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT NULL,
  "SubjectIdx" integer DEFAULT 0, "TeacherIdx" integer DEFAULT 0, "MemberGradeIdx" integer DEFAULT 0,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT NULL)
RETURNS TABLE("MemberIdx" integer, "AttendIdx" integer, "RegDate" timestamp, "AttendDiv" varchar)
LANGUAGE sql STABLE AS $$
  SELECT a."MemberIdx", a."AttendIdx", a."RegDate", a."AttendDiv"
  FROM "Member_Attend" a JOIN "Member" m ON m."MemberIdx" = a."MemberIdx"
  WHERE a."CompanyKey" = $1 AND NOT a."DeleteTF" AND attend_member_match(m, $2, $8) AND attend_subject_match(m."MemberIdx", $3, $4, 0)
    AND (COALESCE($5, 0) = 0 OR m."GradeIdx" = $5) AND ($6 IS NULL OR a."RegDate" >= $6) AND ($7 IS NULL OR a."RegDate" <= $7)
  ORDER BY a."MemberIdx", a."RegDate";
$$;

