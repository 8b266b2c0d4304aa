-- 21_config.sql: basic configuration (frmCfgBasic and its dialogs: subjects, classrooms, member
-- grades, teachers and their login IDs, attendance times, points, discounts, credit cards, the
-- subject timetable), the school grade-up (frmCfgSchoolGradeUp), goods ordering and the purchase
-- list (frmProductOrder*, frmCfgGoodsBuyList) and the tax-invoice list (frmProductTaxList).
-- Deletes are soft (DeleteTF) and refused with -1 while the row is in use; reordering answers
-- -100 at either end of the list.

---------------------------------------------------------------------------------------------
-- Helpers (not stored procedures of the code)
---------------------------------------------------------------------------------------------
-- Moves one row of a company's ordered list (OrderNum) one place up or down: renumbers the list
-- 1..n first, then swaps with the neighbour. 1 moved, -100 already at that end, 0 not found.
CREATE OR REPLACE FUNCTION cfg_move(p_table text, p_key text, p_company varchar, p_idx integer, p_up boolean)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v_pos integer; v_other integer;
BEGIN
  EXECUTE format('UPDATE %1$I t SET "OrderNum" = o.n FROM (SELECT %2$I AS k, row_number() OVER (ORDER BY "OrderNum", %2$I) AS n
                  FROM %1$I WHERE "CompanyKey" = $1 AND NOT "DeleteTF") o WHERE t.%2$I = o.k', p_table, p_key) USING p_company;
  EXECUTE format('SELECT "OrderNum" FROM %I WHERE %I = $1 AND "CompanyKey" = $2 AND NOT "DeleteTF"', p_table, p_key)
    INTO v_pos USING p_idx, p_company;
  IF v_pos IS NULL THEN RETURN 0; END IF;
  EXECUTE format('SELECT %2$I FROM %1$I WHERE "CompanyKey" = $1 AND NOT "DeleteTF" AND "OrderNum" = $2', p_table, p_key)
    INTO v_other USING p_company, CASE WHEN p_up THEN v_pos - 1 ELSE v_pos + 1 END;
  IF v_other IS NULL THEN RETURN -100; END IF;
  EXECUTE format('UPDATE %I SET "OrderNum" = CASE WHEN %I = $1 THEN $3 ELSE $4 END WHERE %2$I IN ($1, $2)', p_table, p_key)
    USING p_idx, v_other, CASE WHEN p_up THEN v_pos - 1 ELSE v_pos + 1 END, v_pos;
  RETURN 1;
END $$;

-- the next OrderNum of a company's list
CREATE OR REPLACE FUNCTION cfg_next_order(p_table text, p_company varchar) RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v integer;
BEGIN
  EXECUTE format('SELECT COALESCE(max("OrderNum"), 0) + 1 FROM %I WHERE "CompanyKey" = $1 AND NOT "DeleteTF"', p_table) INTO v USING p_company;
  RETURN v;
END $$;

---------------------------------------------------------------------------------------------
-- Subjects
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Company_Subject_SELECT_For_Cfg"("CompanyKey" varchar DEFAULT NULL, "SubjectIdx" integer DEFAULT NULL)
RETURNS TABLE("SubjectIdx" integer, "Subject" varchar, "DoTF" boolean, "Price" integer, "AttendTimeIdx" integer, "OrderNum" integer)
LANGUAGE sql STABLE AS $$
  SELECT s."SubjectIdx", s."Subject", s."DoTF", s."Price", s."AttendTimeIdx", s."OrderNum" FROM "Company_Subject" s
  WHERE s."CompanyKey" = $1 AND NOT s."DeleteTF" AND (COALESCE($2, 0) = 0 OR s."SubjectIdx" = $2)
  ORDER BY s."OrderNum", s."SubjectIdx";
$$;

-- Idx 0 adds, else updates; returns the index. The dialog always sends AttendTimeIdx 0: the
-- subject's timetable is kept then (frmSubjectTimeTable sets it). Closing a running subject ends
-- the students' enrolments in it; a student left with no running subject becomes 퇴교.
CREATE OR REPLACE FUNCTION "SP_Company_Subject_INSERT"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT 0,
  "Subject" varchar DEFAULT NULL, "DoTF" boolean DEFAULT true, "Price" integer DEFAULT 0, "AttendTimeIdx" integer DEFAULT 0)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE k varchar := $1; v_idx integer := COALESCE($2, 0); v_do boolean := COALESCE($4, true);
BEGIN
  IF trim(COALESCE($3, '')) = '' THEN RETURN -1; END IF;
  IF v_idx = 0 THEN
    INSERT INTO "Company_Subject" ("CompanyKey", "Subject", "DoTF", "Price", "AttendTimeIdx", "OrderNum")
    VALUES (k, $3, v_do, COALESCE($5, 0), COALESCE($6, 0), cfg_next_order('Company_Subject', k)) RETURNING "SubjectIdx" INTO v_idx;
    RETURN v_idx;
  END IF;
  UPDATE "Company_Subject" s SET "Subject" = $3, "DoTF" = v_do, "Price" = COALESCE($5, 0),
         "AttendTimeIdx" = CASE WHEN COALESCE($6, 0) > 0 THEN $6 ELSE s."AttendTimeIdx" END
  WHERE s."SubjectIdx" = v_idx AND s."CompanyKey" = k AND NOT s."DeleteTF";
  IF NOT FOUND THEN RETURN 0; END IF;
  IF NOT v_do THEN
    UPDATE "Member_Subject" ms SET "SubjectStatus" = 'B'
    WHERE ms."CompanyKey" = k AND ms."SubjectIdx" = v_idx AND ms."SubjectStatus" <> 'B' AND NOT ms."DeleteTF";
    UPDATE "Member" m SET "MemberStatus" = 'Q'
    WHERE m."CompanyKey" = k AND NOT m."DeleteTF" AND m."MemberStatus" <> 'Q'
      AND EXISTS (SELECT 1 FROM "Member_Subject" x WHERE x."MemberIdx" = m."MemberIdx" AND x."SubjectIdx" = v_idx AND NOT x."DeleteTF")
      AND NOT EXISTS (SELECT 1 FROM "Member_Subject" x WHERE x."MemberIdx" = m."MemberIdx" AND x."SubjectStatus" <> 'B' AND NOT x."DeleteTF");
  END IF;
  RETURN v_idx;
END $$;

-- refused (-1) while a student is enrolled (not ended) in it
CREATE OR REPLACE FUNCTION "SP_Company_Subject_DELETE"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
  IF EXISTS (SELECT 1 FROM "Member_Subject" ms WHERE ms."CompanyKey" = $1 AND ms."SubjectIdx" = $2
             AND ms."SubjectStatus" <> 'B' AND NOT ms."DeleteTF") THEN RETURN -1; END IF;
  UPDATE "Company_Subject" s SET "DeleteTF" = true WHERE s."CompanyKey" = $1 AND s."SubjectIdx" = $2 AND NOT s."DeleteTF";
  RETURN CASE WHEN FOUND THEN 1 ELSE 0 END;
END $$;

CREATE OR REPLACE FUNCTION "SP_Company_Subject_UPDATE_FOR_Order"("CompanyKey" varchar DEFAULT NULL, "SubjectIdx" integer DEFAULT NULL, "UpTF" boolean DEFAULT true)
RETURNS integer LANGUAGE sql AS $$ SELECT cfg_move('Company_Subject', 'SubjectIdx', $1, $2, $3) $$;

-- frmSubjectTimeTable: the subject's weekly attendance time (0 = none)
CREATE OR REPLACE FUNCTION "SP_Company_Subject_UPDATE_FOR_AttendTime"("CompanyKey" varchar DEFAULT NULL, "SubjectIdx" integer DEFAULT NULL, "AttendTimeIdx" integer DEFAULT 0)
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
  IF COALESCE($3, 0) <> 0 AND NOT EXISTS (SELECT 1 FROM "Company_AttendTime" a WHERE a."AttendTimeIdx" = $3
     AND a."CompanyKey" = $1 AND NOT a."DeleteTF") THEN RETURN -1; END IF;
  UPDATE "Company_Subject" s SET "AttendTimeIdx" = COALESCE($3, 0) WHERE s."CompanyKey" = $1 AND s."SubjectIdx" = $2 AND NOT s."DeleteTF";
  RETURN CASE WHEN FOUND THEN $2 ELSE 0 END;
END $$;

---------------------------------------------------------------------------------------------
-- Classrooms, member grades, teachers
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Company_ClassRoom_SELECT_For_Cfg"("CompanyKey" varchar DEFAULT NULL, "ClassRoomIdx" integer DEFAULT NULL)
RETURNS TABLE("ClassRoomIdx" integer, "ClassRoom" varchar, "OrderNum" integer) LANGUAGE sql STABLE AS $$
  SELECT c."ClassRoomIdx", c."ClassRoom", c."OrderNum" FROM "Company_ClassRoom" c
  WHERE c."CompanyKey" = $1 AND NOT c."DeleteTF" AND (COALESCE($2, 0) = 0 OR c."ClassRoomIdx" = $2) ORDER BY c."OrderNum", 1;
$$;

CREATE OR REPLACE FUNCTION "SP_Company_ClassRoom_INSERT"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT 0, "ClassRoom" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v integer := COALESCE($2, 0);
BEGIN
  IF trim(COALESCE($3, '')) = '' THEN RETURN -1; END IF;
  IF v = 0 THEN
    INSERT INTO "Company_ClassRoom" ("CompanyKey", "ClassRoom", "OrderNum") VALUES ($1, $3, cfg_next_order('Company_ClassRoom', $1))
    RETURNING "ClassRoomIdx" INTO v;
    RETURN v;
  END IF;
  UPDATE "Company_ClassRoom" c SET "ClassRoom" = $3 WHERE c."ClassRoomIdx" = v AND c."CompanyKey" = $1 AND NOT c."DeleteTF";
  RETURN CASE WHEN FOUND THEN v ELSE 0 END;
END $$;

CREATE OR REPLACE FUNCTION "SP_Company_ClassRoom_DELETE"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
  IF EXISTS (SELECT 1 FROM "Member_Subject" ms WHERE ms."CompanyKey" = $1 AND ms."ClassRoomIdx" = $2
             AND ms."SubjectStatus" <> 'B' AND NOT ms."DeleteTF") THEN RETURN -1; END IF;
  UPDATE "Company_ClassRoom" c SET "DeleteTF" = true WHERE c."CompanyKey" = $1 AND c."ClassRoomIdx" = $2 AND NOT c."DeleteTF";
  RETURN CASE WHEN FOUND THEN 1 ELSE 0 END;
END $$;

CREATE OR REPLACE FUNCTION "SP_Company_ClassRoom_UPDATE_FOR_Order"("CompanyKey" varchar DEFAULT NULL, "ClassRoomIdx" integer DEFAULT NULL, "UpTF" boolean DEFAULT true)
RETURNS integer LANGUAGE sql AS $$ SELECT cfg_move('Company_ClassRoom', 'ClassRoomIdx', $1, $2, $3) $$;

CREATE OR REPLACE FUNCTION "SP_Company_MemberGrade_SELECT_For_Cfg"("CompanyKey" varchar DEFAULT NULL, "GradeIdx" integer DEFAULT NULL)
RETURNS TABLE("GradeIdx" integer, "GradeName" varchar, "OrderNum" integer) LANGUAGE sql STABLE AS $$
  SELECT g."GradeIdx", g."GradeName", g."OrderNum" FROM "Company_MemberGrade" g
  WHERE g."CompanyKey" = $1 AND NOT g."DeleteTF" AND (COALESCE($2, 0) = 0 OR g."GradeIdx" = $2) ORDER BY g."OrderNum", 1;
$$;

CREATE OR REPLACE FUNCTION "SP_Company_MemberGrade_INSERT"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT 0, "GradeName" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v integer := COALESCE($2, 0);
BEGIN
  IF trim(COALESCE($3, '')) = '' THEN RETURN -1; END IF;
  IF v = 0 THEN
    INSERT INTO "Company_MemberGrade" ("CompanyKey", "GradeName", "OrderNum") VALUES ($1, $3, cfg_next_order('Company_MemberGrade', $1))
    RETURNING "GradeIdx" INTO v;
    RETURN v;
  END IF;
  UPDATE "Company_MemberGrade" g SET "GradeName" = $3 WHERE g."GradeIdx" = v AND g."CompanyKey" = $1 AND NOT g."DeleteTF";
  RETURN CASE WHEN FOUND THEN v ELSE 0 END;
END $$;

-- refused (-1) while a member has the grade
CREATE OR REPLACE FUNCTION "SP_Company_MemberGrade_DELETE"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
  IF EXISTS (SELECT 1 FROM "Member" m WHERE m."CompanyKey" = $1 AND m."GradeIdx" = $2 AND NOT m."DeleteTF") THEN RETURN -1; END IF;
  UPDATE "Company_MemberGrade" g SET "DeleteTF" = true WHERE g."CompanyKey" = $1 AND g."GradeIdx" = $2 AND NOT g."DeleteTF";
  RETURN CASE WHEN FOUND THEN 1 ELSE 0 END;
END $$;

CREATE OR REPLACE FUNCTION "SP_Company_MemberGrade_UPDATE_For_Order"("CompanyKey" varchar DEFAULT NULL, "GradeIdx" integer DEFAULT NULL, "UpTF" boolean DEFAULT true)
RETURNS integer LANGUAGE sql AS $$ SELECT cfg_move('Company_MemberGrade', 'GradeIdx', $1, $2, $3) $$;

-- LoginTF: the teacher has a login ID (a user of the company with this TeacherIdx)
CREATE OR REPLACE FUNCTION "SP_Company_Teacher_SELECT_For_Cfg"("CompanyKey" varchar DEFAULT NULL, "TeacherIdx" integer DEFAULT NULL)
RETURNS TABLE("TeacherIdx" integer, "Teacher" varchar, "LoginTF" boolean) LANGUAGE sql STABLE AS $$
  SELECT t."TeacherIdx", t."Teacher", EXISTS (SELECT 1 FROM "Users" u WHERE u."CompanyKey" = t."CompanyKey" AND u."TeacherIdx" = t."TeacherIdx" AND NOT u."EndTF")
  FROM "Company_Teacher" t WHERE t."CompanyKey" = $1 AND NOT t."DeleteTF" AND (COALESCE($2, 0) = 0 OR t."TeacherIdx" = $2) ORDER BY 1;
$$;

CREATE OR REPLACE FUNCTION "SP_Company_Teacher_INSERT"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT 0, "Teacher" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v integer := COALESCE($2, 0);
BEGIN
  IF trim(COALESCE($3, '')) = '' THEN RETURN -1; END IF;
  IF v = 0 THEN
    INSERT INTO "Company_Teacher" ("CompanyKey", "Teacher") VALUES ($1, $3) RETURNING "TeacherIdx" INTO v;
    RETURN v;
  END IF;
  UPDATE "Company_Teacher" t SET "Teacher" = $3 WHERE t."TeacherIdx" = v AND t."CompanyKey" = $1 AND NOT t."DeleteTF";
  UPDATE "Users" u SET "UserName" = $3 WHERE u."CompanyKey" = $1 AND u."TeacherIdx" = v;
  RETURN CASE WHEN EXISTS (SELECT 1 FROM "Company_Teacher" t WHERE t."TeacherIdx" = v AND t."CompanyKey" = $1 AND NOT t."DeleteTF") THEN v ELSE 0 END;
END $$;

-- refused (-1) while the teacher teaches an enrolment that has not ended; the teacher's login ID ends with it
CREATE OR REPLACE FUNCTION "SP_Company_Teacher_DELETE"("Idx" integer DEFAULT NULL, "CompanyKey" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
  IF EXISTS (SELECT 1 FROM "Member_Subject" ms WHERE ms."CompanyKey" = $2 AND ms."TeacherIdx" = $1
             AND ms."SubjectStatus" <> 'B' AND NOT ms."DeleteTF") THEN RETURN -1; END IF;
  UPDATE "Company_Teacher" t SET "DeleteTF" = true WHERE t."CompanyKey" = $2 AND t."TeacherIdx" = $1 AND NOT t."DeleteTF";
  IF NOT FOUND THEN RETURN 0; END IF;
  DELETE FROM "Users" u WHERE u."CompanyKey" = $2 AND u."TeacherIdx" = $1;
  RETURN 1;
END $$;

---------------------------------------------------------------------------------------------
-- Teacher login IDs (users of the company with a TeacherIdx, not administrators). The company
-- may hold at most Company.IDcount of them (VAR_ID_COUNT in the program).
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_TEACHER_SELECT_FOR_ID"("CompanyKey" varchar DEFAULT NULL, "TeacherIdx" integer DEFAULT NULL)
RETURNS TABLE("UserIdx" integer, "UserID" varchar, "UserPwd" varchar) LANGUAGE sql STABLE AS $$
  SELECT u."UserIdx", u."UserID", u."UserPWD" FROM "Users" u WHERE u."CompanyKey" = $1 AND u."TeacherIdx" = $2 AND NOT u."EndTF";
$$;

CREATE OR REPLACE FUNCTION "SP_COMPANY_TEACHER_LOGIN_ID_INSERT"("CompanyKey" varchar DEFAULT NULL, "TeacherIdx" integer DEFAULT NULL,
  "TeacherName" varchar DEFAULT NULL, "UserID" varchar DEFAULT NULL, "UserPWD" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v integer;
BEGIN
  IF (SELECT count(*) FROM "Users" u WHERE u."CompanyKey" = $1 AND u."TeacherIdx" IS NOT NULL AND NOT u."EndTF")
     >= (SELECT c."IDcount" FROM "Company" c WHERE c."CompanyKey" = $1) THEN
    RAISE EXCEPTION '등록 가능한 아이디 수를 초과하였습니다.';
  END IF;
  INSERT INTO "Users" ("CompanyKey", "UserID", "UserPWD", "UserName", "IsAdminTF", "TeacherIdx")
  VALUES ($1, $4, $5, COALESCE($3, ''), false, $2) RETURNING "UserIdx" INTO v;
  RETURN v;
END $$;

CREATE OR REPLACE FUNCTION "SP_COMPANY_TEACHER_LOGIN_ID_UPDATE"("CompanyKey" varchar DEFAULT NULL, "TeacherIdx" integer DEFAULT NULL,
  "UserID" varchar DEFAULT NULL, "UserPWD" varchar DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  UPDATE "Users" u SET "UserID" = $3, "UserPWD" = $4 WHERE u."CompanyKey" = $1 AND u."TeacherIdx" = $2 AND NOT u."EndTF" RETURNING u."UserIdx";
$$;

-- only with the teacher's own ID and password
CREATE OR REPLACE FUNCTION "SP_COMPANY_TEACHER_LOGIN_ID_DELETE"("CompanyKey" varchar DEFAULT NULL, "TeacherIdx" integer DEFAULT NULL,
  "UserID" varchar DEFAULT NULL, "UserPWD" varchar DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  DELETE FROM "Users" u WHERE u."CompanyKey" = $1 AND u."TeacherIdx" = $2 AND lower(u."UserID") = lower($3)
    AND upper(u."UserPWD") = upper($4) RETURNING u."UserIdx";
$$;


---------------------------------------------------------------------------------------------
-- Points, attendance times
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Company_PointCfg_SELECT_For_Cfg"("CompanyKey" varchar DEFAULT NULL, "PointDiv" varchar DEFAULT NULL)
RETURNS TABLE("PointDiv" varchar, "PointDivText" varchar, "Point" integer) LANGUAGE sql STABLE AS $$
  SELECT p."PointDiv", d."PointDivText", p."Point" FROM "Company_PointCfg" p JOIN "Company_PointDiv" d ON d."PointDiv" = p."PointDiv"
  WHERE p."CompanyKey" = $1 AND (COALESCE($2, '') = '' OR p."PointDiv" = $2) ORDER BY 1;
$$;

CREATE OR REPLACE FUNCTION "SP_Company_PointCfg_UPDATE"("CompanyKey" varchar DEFAULT NULL, "PointDiv" varchar DEFAULT NULL, "Point" integer DEFAULT 0)
RETURNS integer LANGUAGE sql AS $$
  UPDATE "Company_PointCfg" p SET "Point" = COALESCE($3, 0) WHERE p."CompanyKey" = $1 AND p."PointDiv" = $2 RETURNING 1;
$$;

-- one row per weekday (1 = Sunday .. 7), a schedule's rows together
CREATE OR REPLACE FUNCTION "SP_Company_AttendTime_SELECT_For_Cfg"("CompanyKey" varchar DEFAULT NULL, "AttendTimeIdx" integer DEFAULT NULL)
RETURNS TABLE("AttendTimeIdx" integer, "AttendTimeTitle" varchar, "LateCheckTF" boolean, "EarlyCheckTF" boolean,
              "WeekNumber" integer, "AttendTF" boolean, "TimeEnter" varchar, "TimeOut" varchar) LANGUAGE sql STABLE AS $$
  SELECT a."AttendTimeIdx", a."AttendTimeTitle", a."LateCheckTF", a."EarlyCheckTF", w."WeekNumber", w."AttendTF", w."TimeEnter", w."TimeOut"
  FROM "Company_AttendTime" a JOIN "Company_AttendTime_Week" w ON w."AttendTimeIdx" = a."AttendTimeIdx"
  WHERE a."CompanyKey" = $1 AND NOT a."DeleteTF" AND (COALESCE($2, 0) = 0 OR a."AttendTimeIdx" = $2)
  ORDER BY a."AttendTimeIdx", w."WeekNumber";
$$;

CREATE OR REPLACE FUNCTION "SP_Company_AttendTime_INSERT"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT 0,
  "AttendTimeTitle" varchar DEFAULT NULL, "LateCheckTF" boolean DEFAULT false, "EarlyCheckTF" boolean DEFAULT false,
  "SunTF" boolean DEFAULT false, "DateSunS" varchar DEFAULT '', "DateSunE" varchar DEFAULT '',
  "MonTF" boolean DEFAULT false, "DateMonS" varchar DEFAULT '', "DateMonE" varchar DEFAULT '',
  "TueTF" boolean DEFAULT false, "DateTueS" varchar DEFAULT '', "DateTueE" varchar DEFAULT '',
  "WedTF" boolean DEFAULT false, "DateWedS" varchar DEFAULT '', "DateWedE" varchar DEFAULT '',
  "ThuTF" boolean DEFAULT false, "DateThuS" varchar DEFAULT '', "DateThuE" varchar DEFAULT '',
  "FriTF" boolean DEFAULT false, "DateFriS" varchar DEFAULT '', "DateFriE" varchar DEFAULT '',
  "SatTF" boolean DEFAULT false, "DateSatS" varchar DEFAULT '', "DateSatE" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v integer := COALESCE($2, 0);
BEGIN
  IF trim(COALESCE($3, '')) = '' THEN RETURN -1; END IF;
  IF v = 0 THEN
    INSERT INTO "Company_AttendTime" ("CompanyKey", "AttendTimeTitle", "LateCheckTF", "EarlyCheckTF")
    VALUES ($1, $3, COALESCE($4, false), COALESCE($5, false)) RETURNING "AttendTimeIdx" INTO v;
  ELSE
    UPDATE "Company_AttendTime" a SET "AttendTimeTitle" = $3, "LateCheckTF" = COALESCE($4, false), "EarlyCheckTF" = COALESCE($5, false)
    WHERE a."AttendTimeIdx" = v AND a."CompanyKey" = $1 AND NOT a."DeleteTF";
    IF NOT FOUND THEN RETURN 0; END IF;
  END IF;
  INSERT INTO "Company_AttendTime_Week" ("AttendTimeIdx", "WeekNumber", "AttendTF", "TimeEnter", "TimeOut")
  VALUES (v, 1, COALESCE($6, false), COALESCE($7, ''), COALESCE($8, '')), (v, 2, COALESCE($9, false), COALESCE($10, ''), COALESCE($11, '')),
         (v, 3, COALESCE($12, false), COALESCE($13, ''), COALESCE($14, '')), (v, 4, COALESCE($15, false), COALESCE($16, ''), COALESCE($17, '')),
         (v, 5, COALESCE($18, false), COALESCE($19, ''), COALESCE($20, '')), (v, 6, COALESCE($21, false), COALESCE($22, ''), COALESCE($23, '')),
         (v, 7, COALESCE($24, false), COALESCE($25, ''), COALESCE($26, ''))
  ON CONFLICT ("AttendTimeIdx", "WeekNumber") DO UPDATE SET "AttendTF" = EXCLUDED."AttendTF", "TimeEnter" = EXCLUDED."TimeEnter", "TimeOut" = EXCLUDED."TimeOut";
  RETURN v;
END $$;

-- refused (-1) while a subject uses it as its timetable
CREATE OR REPLACE FUNCTION "SP_Company_AttendTime_DELETE"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
  IF EXISTS (SELECT 1 FROM "Company_Subject" s WHERE s."CompanyKey" = $1 AND s."AttendTimeIdx" = $2 AND NOT s."DeleteTF") THEN RETURN -1; END IF;
  UPDATE "Company_AttendTime" a SET "DeleteTF" = true WHERE a."CompanyKey" = $1 AND a."AttendTimeIdx" = $2 AND NOT a."DeleteTF";
  RETURN CASE WHEN FOUND THEN 1 ELSE 0 END;
END $$;

---------------------------------------------------------------------------------------------
-- Discount programs, credit cards
---------------------------------------------------------------------------------------------
-- RateType true: a percent ('1' stored), false: an amount in won
CREATE OR REPLACE FUNCTION "SP_DISCOUNTPROGRAM_SELECT"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT NULL, "UseOnlyTF" boolean DEFAULT false)
RETURNS TABLE("Idx" integer, "ProgramName" varchar, "RateType" boolean, "DiscountRate" real, "ThousandCutTF" boolean, "UseTF" boolean, "RegDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT d."Idx", d."ProgramName", d."RateType" = '1', d."DiscountRate", d."ThousandCutTF", d."UseTF", d."RegDate"
  FROM "Company_DiscountProgram" d WHERE d."CompanyKey" = $1 AND NOT d."DeleteTF"
    AND (COALESCE($2, 0) = 0 OR d."Idx" = $2) AND (NOT COALESCE($3, false) OR d."UseTF") ORDER BY 1;
$$;

-- the index, or 0 when another program of the company has the name
CREATE OR REPLACE FUNCTION "SP_DISCOUNTPROGRAM_INSERT_UPDATE"("Idx" integer DEFAULT 0, "CompanyKey" varchar DEFAULT NULL,
  "ProgramName" varchar DEFAULT NULL, "RateType" boolean DEFAULT true, "DiscountRate" integer DEFAULT 0,
  "ThousandCutTF" boolean DEFAULT false, "UseTF" boolean DEFAULT true)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE v integer := COALESCE($1, 0); r varchar := CASE WHEN COALESCE($4, true) THEN '1' ELSE '0' END;
BEGIN
  IF trim(COALESCE($3, '')) = '' OR EXISTS (SELECT 1 FROM "Company_DiscountProgram" d WHERE d."CompanyKey" = $2
     AND d."ProgramName" = trim($3) AND d."Idx" <> v AND NOT d."DeleteTF") THEN RETURN 0; END IF;
  IF v = 0 THEN
    INSERT INTO "Company_DiscountProgram" ("CompanyKey", "ProgramName", "RateType", "DiscountRate", "ThousandCutTF", "UseTF")
    VALUES ($2, trim($3), r, COALESCE($5, 0), COALESCE($6, false), COALESCE($7, true)) RETURNING "Idx" INTO v;
    RETURN v;
  END IF;
  UPDATE "Company_DiscountProgram" d SET "ProgramName" = trim($3), "RateType" = r, "DiscountRate" = COALESCE($5, 0),
         "ThousandCutTF" = COALESCE($6, false), "UseTF" = COALESCE($7, true)
  WHERE d."Idx" = v AND d."CompanyKey" = $2 AND NOT d."DeleteTF";
  RETURN CASE WHEN FOUND THEN v ELSE 0 END;
END $$;

CREATE OR REPLACE FUNCTION "SP_COMPANY_DISCOUNT_DELETE"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  UPDATE "Company_DiscountProgram" d SET "DeleteTF" = true WHERE d."CompanyKey" = $1 AND d."Idx" = $2 AND NOT d."DeleteTF" RETURNING 1;
$$;

-- first column value, second text (also a combo: fnSetAutoComboCompanyCreditCard)
CREATE OR REPLACE FUNCTION "SP_Company_CREDITCARD_SELECT"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT NULL)
RETURNS TABLE("Idx" integer, "CardName" varchar, "CardRate" real, "PayCycle" integer) LANGUAGE sql STABLE AS $$
  SELECT c."Idx", c."CardName", c."CardRate", c."PayCycle" FROM "Company_CreditCard" c
  WHERE c."CompanyKey" = $1 AND NOT c."DeleteTF" AND (COALESCE($2, 0) = 0 OR c."Idx" = $2) ORDER BY 1;
$$;

-- the index, or -1 when another card of the company has the name
CREATE OR REPLACE FUNCTION "SP_Company_CREDITCARD_INSERT_UPDATE"("Idx" integer DEFAULT 0, "CompanyKey" varchar DEFAULT NULL,
  "CardName" varchar DEFAULT NULL, "CardRate" real DEFAULT 0, "PayCycle" integer DEFAULT 0)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE v integer := COALESCE($1, 0);
BEGIN
  IF trim(COALESCE($3, '')) = '' THEN RETURN 0; END IF;
  IF EXISTS (SELECT 1 FROM "Company_CreditCard" c WHERE c."CompanyKey" = $2 AND c."CardName" = trim($3) AND c."Idx" <> v AND NOT c."DeleteTF") THEN
    RETURN -1;
  END IF;
  IF v = 0 THEN
    INSERT INTO "Company_CreditCard" ("CompanyKey", "CardName", "CardRate", "PayCycle") VALUES ($2, trim($3), COALESCE($4, 0), COALESCE($5, 0))
    RETURNING "Idx" INTO v;
    RETURN v;
  END IF;
  UPDATE "Company_CreditCard" c SET "CardName" = trim($3), "CardRate" = COALESCE($4, 0), "PayCycle" = COALESCE($5, 0)
  WHERE c."Idx" = v AND c."CompanyKey" = $2 AND NOT c."DeleteTF";
  RETURN CASE WHEN FOUND THEN v ELSE 0 END;
END $$;

CREATE OR REPLACE FUNCTION "SP_COMPANY_CARD_DELETE"("CompanyKey" varchar DEFAULT NULL, "Idx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  UPDATE "Company_CreditCard" c SET "DeleteTF" = true WHERE c."CompanyKey" = $1 AND c."Idx" = $2 AND NOT c."DeleteTF" RETURNING 1;
$$;

---------------------------------------------------------------------------------------------
-- School grade-up of all members (SchoolDiv A none, B elementary, C middle, D high, E
-- university; grade 0 = no grade, an elementary pupil of grade 0 is a kindergartner)
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Member_Info_UPDATE_FOR_AllMember"("CompanyKey" varchar DEFAULT NULL, "GradeUpTF" boolean DEFAULT true,
  "MiddleOption" integer DEFAULT 1, "HighOption" integer DEFAULT 1, "SchoolNameTF" boolean DEFAULT false,
  "ElementaryTF" boolean DEFAULT false, "UniversityTF" boolean DEFAULT false)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE up boolean := COALESCE($2, true); mo integer := COALESCE($3, 1); ho integer := COALESCE($4, 1); cnt integer;
BEGIN
  WITH c AS (
    SELECT m."MemberIdx", m."SchoolDiv" AS d, m."SchoolGrade" AS g,
           -- the grade at the edge (last grade going up, first grade going down)
           CASE WHEN up THEN (m."SchoolDiv" = 'B' AND m."SchoolGrade" >= 6) OR (m."SchoolDiv" IN ('C', 'D') AND m."SchoolGrade" >= 3)
                ELSE m."SchoolDiv" IN ('B', 'C', 'D', 'E') AND m."SchoolGrade" = 1 END AS edge
    FROM "Member" m WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF"),
  nw AS (
    SELECT c."MemberIdx", c.edge,
      CASE WHEN up THEN CASE
             WHEN c.d = 'B' AND c.edge AND mo = 2 THEN 'C'  WHEN c.d = 'C' AND c.edge AND mo = 2 THEN 'D'
             WHEN c.d = 'D' AND c.edge AND ho = 2 THEN 'E'  WHEN c.d = 'D' AND c.edge AND ho = 3 THEN 'A'
             WHEN c.d = 'E' AND COALESCE($7, false) THEN 'A' ELSE c.d END
           ELSE CASE
             WHEN c.d = 'C' AND c.edge AND mo = 2 THEN 'B'  WHEN c.d = 'D' AND c.edge AND mo = 2 THEN 'C'
             WHEN c.d = 'E' AND c.edge AND ho = 2 THEN 'D' ELSE c.d END END AS nd,
      CASE WHEN up THEN CASE
             WHEN c.d = 'B' AND c.g = 0 THEN CASE WHEN COALESCE($6, false) THEN 1 ELSE 0 END
             WHEN c.d IN ('B', 'C') AND c.edge AND mo = 2 THEN 1
             WHEN c.d = 'D' AND c.edge AND ho = 2 THEN 1  WHEN c.d = 'D' AND c.edge AND ho = 3 THEN 0
             WHEN c.d = 'E' AND COALESCE($7, false) THEN 0
             WHEN c.d IN ('B', 'C', 'D', 'E') AND c.g > 0 THEN c.g + 1 ELSE c.g END
           ELSE CASE
             WHEN c.d = 'B' AND c.edge THEN CASE WHEN COALESCE($6, false) THEN 0 ELSE 1 END
             WHEN c.d IN ('C', 'D') AND c.edge THEN CASE WHEN mo = 2 THEN CASE c.d WHEN 'C' THEN 6 ELSE 3 END ELSE 0 END
             WHEN c.d = 'E' AND c.edge THEN CASE WHEN ho = 2 THEN 3 ELSE 0 END
             WHEN c.d IN ('B', 'C', 'D', 'E') AND c.g > 1 THEN c.g - 1 ELSE c.g END END AS ng
    FROM c)
  UPDATE "Member" m SET "SchoolDiv" = n.nd, "SchoolGrade" = n.ng,
         "SchoolName" = CASE WHEN n.edge AND COALESCE($5, false) THEN '' ELSE m."SchoolName" END
  FROM nw n WHERE m."MemberIdx" = n."MemberIdx";
  GET DIAGNOSTICS cnt = ROW_COUNT;
  RETURN cnt;
END $$;

---------------------------------------------------------------------------------------------
-- Goods sold by the maker, the academy's orders (billing stand-in: orders stay unpaid)
---------------------------------------------------------------------------------------------
INSERT INTO "Buy_PayMethodDiv" VALUES ('C', '무통장입금') ON CONFLICT DO NOTHING;
INSERT INTO "Ngram_Goods" ("GoodsTitle", "GoodsDesc", "GoodsPrice", "ImageIndex", "SellCount", "SoldOutTF", "TitleBoldTF", "DefaultValue", "MinValue", "MaxValue", "StepValue")
SELECT * FROM (VALUES ('RF 출결 카드 (10매)', 'RF 출결 단말기용 카드 10매 묶음입니다.', 10000, 0, 0, false, true, 1, 1, 50, 1),
                      ('RF 카드 리더기', 'PC에 연결하는 USB RF 카드 리더기입니다.', 55000, 1, 0, false, false, 1, 1, 5, 1),
                      ('바코드 스캐너', '회원카드 바코드를 읽는 스캐너입니다.', 45000, 2, 0, true, false, 1, 1, 5, 1)) v
WHERE NOT EXISTS (SELECT 1 FROM "Ngram_Goods");

CREATE OR REPLACE FUNCTION "SP_Ngram_Goods_SELECT_FOR_Sell"("GoodsIdx" integer DEFAULT NULL)
RETURNS TABLE("GoodsIdx" integer, "GoodsTitle" varchar, "GoodsDesc" varchar, "GoodsPrice" integer, "ImageIndex" integer,
              "SellCount" integer, "SoldOutTF" boolean, "TitleBoldTF" boolean, "TitleColor" integer, "DetailPageUrl" varchar,
              "DefaultValue" integer, "MinValue" integer, "MaxValue" integer, "StepValue" integer) LANGUAGE sql STABLE AS $$
  SELECT g."GoodsIdx", g."GoodsTitle", g."GoodsDesc", g."GoodsPrice", g."ImageIndex", g."SellCount", g."SoldOutTF", g."TitleBoldTF",
         g."TitleColor", g."DetailPageUrl", g."DefaultValue", g."MinValue", g."MaxValue", g."StepValue"
  FROM "Ngram_Goods" g WHERE g."SellTF" AND (COALESCE($1, 0) = 0 OR g."GoodsIdx" = $1) ORDER BY 1;
$$;

-- the orderer: the company's representative and address, its administrator's Jumin
CREATE OR REPLACE FUNCTION "SP_Company_SELECT_FOR_GoodsBuy"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("UserName" varchar, "Jumin" varchar, "Mobile" varchar, "Address1" varchar, "Address2" varchar) LANGUAGE sql STABLE AS $$
  SELECT c."CompanyName", COALESCE((SELECT u."Jumin" FROM "Users" u WHERE u."CompanyKey" = c."CompanyKey" AND u."IsAdminTF" ORDER BY u."UserIdx" LIMIT 1), ''),
         c."Mobile", c."Address1", c."Address2" FROM "Company" c WHERE c."CompanyKey" = $1;
$$;

CREATE OR REPLACE FUNCTION "SP_Company_Buy_INSERT"("CompanyKey" varchar DEFAULT NULL, "PayMethodDiv" varchar DEFAULT '', "Jumin" varchar DEFAULT '',
  "Address1" varchar DEFAULT '', "Address2" varchar DEFAULT '', "PhoneNumber" varchar DEFAULT '', "ReceiverName" varchar DEFAULT '',
  "PriceTotal" integer DEFAULT 0, "PriceDeliver" integer DEFAULT 0, "BankAccountIdx" integer DEFAULT 0, "PayName" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  INSERT INTO "Company_Buy" ("CompanyKey", "PayMethodDiv", "Jumin", "Address1", "Address2", "PhoneNumber", "ReceiverName",
                             "PriceTotal", "PriceDeliver", "BankAccountIdx", "PayName")
  VALUES ($1, COALESCE($2, ''), COALESCE($3, ''), COALESCE($4, ''), COALESCE($5, ''), COALESCE($6, ''), COALESCE($7, ''),
          COALESCE($8, 0), COALESCE($9, 0), COALESCE($10, 0), COALESCE($11, ''))
  RETURNING "BuyIdx";
$$;

CREATE OR REPLACE FUNCTION "SP_Company_Buy_Detail_INSERT"("CompanyKey" varchar DEFAULT NULL, "Buyidx" integer DEFAULT NULL,
  "GoodsIdx" integer DEFAULT NULL, "BuyCount" integer DEFAULT 0, "GoodsPrice" integer DEFAULT 0)
RETURNS SETOF integer LANGUAGE sql AS $$
  UPDATE "Ngram_Goods" g SET "SellCount" = g."SellCount" + COALESCE($4, 0) WHERE g."GoodsIdx" = $3;
  INSERT INTO "Company_Buy_Detail" ("BuyIdx", "CompanyKey", "GoodsIdx", "BuyCount", "GoodsPrice")
  SELECT b."BuyIdx", $1, $3, COALESCE($4, 0), COALESCE($5, 0) FROM "Company_Buy" b WHERE b."BuyIdx" = $2 AND b."CompanyKey" = $1
  RETURNING 1;
$$;

-- one row per ordered item; PayMethodDiv '' and PayedTF -1 mean all
CREATE OR REPLACE FUNCTION "SP_Company_Buy_SELECT_FOR_List"("CompanyKey" varchar DEFAULT NULL, "StartDate" timestamp DEFAULT NULL,
  "EndDate" timestamp DEFAULT NULL, "PayMethodDiv" varchar DEFAULT '', "PayedTF" integer DEFAULT -1)
RETURNS TABLE("BuyIdx" integer, "RegDate" timestamp, "BuyStatus" varchar, "SellDivText" varchar, "ColorNumber" integer,
              "GoodsTitle" varchar, "GoodsPrice" integer, "BuyCount" integer, "PayedTF" boolean, "PayMethod" varchar,
              "Logise" varchar, "LogiseNumber" varchar, "SendDate" timestamp) LANGUAGE sql STABLE AS $$
  SELECT b."BuyIdx", b."RegDate", b."BuyStatus", COALESCE(s."BuyStatusText", ''), COALESCE(s."ColorNumber", -16777216),
         g."GoodsTitle", d."GoodsPrice", d."BuyCount", b."PayedTF", COALESCE(p."PayMethod", ''), b."Logise", b."LogiseNumber", b."SendDate"
  FROM "Company_Buy" b JOIN "Company_Buy_Detail" d ON d."BuyIdx" = b."BuyIdx" JOIN "Ngram_Goods" g ON g."GoodsIdx" = d."GoodsIdx"
  LEFT JOIN "Buy_Status" s ON s."BuyStatus" = b."BuyStatus" LEFT JOIN "Buy_PayMethodDiv" p ON p."PayMethodDiv" = b."PayMethodDiv"
  WHERE b."CompanyKey" = $1 AND b."RegDate" >= COALESCE($2, '-infinity') AND b."RegDate" <= COALESCE($3, 'infinity')
    AND (COALESCE($4, '') = '' OR b."PayMethodDiv" = $4) AND (COALESCE($5, -1) < 0 OR b."PayedTF" = ($5 = 1))
  ORDER BY b."BuyIdx" DESC, d."BuyDetailIdx";
$$;

CREATE OR REPLACE FUNCTION "SP_Company_Buy_SELECT_FOR_PayList_Btn"("BuyIdx" integer DEFAULT NULL)
RETURNS TABLE("PayMethodDiv" varchar, "PayedTF" boolean, "DeliverTF" boolean, "Logise" varchar, "LogiseNumber" varchar,
              "CreditNum" varchar, "BuyStatus" varchar) LANGUAGE sql STABLE AS $$
  SELECT b."PayMethodDiv", b."PayedTF", b."DeliverTF", b."Logise", b."LogiseNumber", b."CreditNum", b."BuyStatus"
  FROM "Company_Buy" b WHERE b."BuyIdx" = $1;
$$;

---------------------------------------------------------------------------------------------
-- Tax invoices (the maker's server, stand-in): what the table holds for the company
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "PJ_TalnemexServerDB"."SP_Talnemex_Tax_SELECT_FOR_EachProgram_List"("CompanyKey" varchar DEFAULT NULL,
  "ProgramDiv" varchar DEFAULT NULL, "CustomerIdx" varchar DEFAULT NULL, "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS SETOF "PJ_TalnemexServerDB"."Talnemex_Tax" LANGUAGE sql STABLE AS $$
  SELECT * FROM "PJ_TalnemexServerDB"."Talnemex_Tax" t
  WHERE t."CompanyKey" = $1 AND (COALESCE($2, '') = '' OR t."ProgramDiv" = $2)
    AND t."TaxDate" >= COALESCE($4, '-infinity') AND t."TaxDate" <= COALESCE($5, 'infinity')
  ORDER BY t."TaxDate" DESC, t."TaxIdx" DESC;
$$;
