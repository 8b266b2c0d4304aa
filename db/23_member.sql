-- 23_member.sql: the member (student) jobs: registering and changing a member (frmMemberReg and
-- its card, barcode, fingerprint, photo, point and subject dialogs), member information
-- (frmMemberInfo, ucMemberInfoBase/Detail tabs), lists and searches, ending/deleting a member,
-- counselling (frmMemberCounselReg, frmCounselAdd) and the member status screens.
-- Member status values as FUNC_MEMBER compares them: 정상 (enrolled) / 미납 / 미등록 / 예약 / 연기 / 퇴교.
-- A new member is 미등록; registering an active subject makes it 정상; ending a member stops its
-- subjects and makes it 미등록 again (with "MemberEndDate"); only a member that is not enrolled
-- (정상/미납) can be deleted.

-- A member with the texts the lists read (not a stored procedure of the code)
CREATE OR REPLACE VIEW "Member_View" AS
SELECT m.*, COALESCE(g."GradeName", '')::varchar AS "GradeName",
       COALESCE(s."StatusText", m."MemberStatus")::varchar AS "StatusText", COALESCE(s."ColorNumber", -16777216) AS "ColorNumber",
       COALESCE(d."SchoolDivText", '')::varchar AS "SchoolDivText",
       COALESCE(f."FingerPrintIdx", 0) AS "FingerPrintIdx", (f."FingerPrintIdx" IS NOT NULL)::int AS "HaveFingerTF",
       COALESCE(NULLIF(m."MotherName", ''), m."FatherName")::varchar AS "ParentName",
       COALESCE((SELECT sum(p."MemberPoint") FROM "Member_Point" p WHERE p."MemberIdx" = m."MemberIdx"), 0)::int AS "TotalPoint",
       COALESCE((SELECT min(x."EndDate") FROM "Member_Subject" x WHERE x."MemberIdx" = m."MemberIdx" AND NOT x."DeleteTF"
                 AND x."SubjectStatus" = 'A' AND x."PayDateTF"), '1900-01-01')::timestamp AS "PayDate"
FROM "Member" m
LEFT JOIN "Company_MemberGrade" g ON g."GradeIdx" = m."GradeIdx"
LEFT JOIN "Member_Status" s ON s."MemberStatus" = m."MemberStatus"
LEFT JOIN "Default_SchoolDiv" d ON d."SchoolDiv" = m."SchoolDiv"
LEFT JOIN "Member_FingerPrint" f ON f."MemberIdx" = m."MemberIdx";

-- keyword match used by the lists (not a stored procedure of the code)
CREATE OR REPLACE FUNCTION member_matches(m "Member_View", p_keyword varchar) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$
  SELECT COALESCE(p_keyword, '') = '' OR strpos(m."MemberName", p_keyword) > 0 OR strpos(m."NickName", p_keyword) > 0
      OR strpos(m."SchoolID", p_keyword) > 0 OR strpos(m."MobileC", p_keyword) > 0 OR strpos(m."MobileP", p_keyword) > 0
      OR strpos(m."Tel", p_keyword) > 0 OR strpos(m."ParentName", p_keyword) > 0
$$;

-- status filter: ''/'0'/NULL = all
CREATE OR REPLACE FUNCTION member_status_in(p_status varchar, p_filter varchar) RETURNS boolean LANGUAGE sql IMMUTABLE AS $$
  SELECT COALESCE(p_filter, '') IN ('', '0') OR p_status = p_filter
$$;

---------------------------------------------------------------------------------------------
-- Registering and changing a member
---------------------------------------------------------------------------------------------
-- MemberIdx 0 inserts, else updates; ExecuteScalar: the member's index, -1 no name, -2 not the company's
CREATE OR REPLACE FUNCTION "SP_Member_INSERT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT 0,
  "MemberName" varchar DEFAULT '', "SmsDenyTF" boolean DEFAULT false, "Tel" varchar DEFAULT '', "MobileC" varchar DEFAULT '',
  "MobileP" varchar DEFAULT '', "MobileMemoP" varchar DEFAULT '', "SchoolID" varchar DEFAULT '', "GradeIdx" varchar DEFAULT '0',
  "NickName" varchar DEFAULT '', "MotherName" varchar DEFAULT '', "FatherName" varchar DEFAULT '', "Jumin" varchar DEFAULT '',
  "ManTF" boolean DEFAULT true, "SchoolName" varchar DEFAULT '', "BrithYear" integer DEFAULT 0, "BirthDay" varchar DEFAULT '',
  "BrithSunTF" boolean DEFAULT true, "SchoolDiv" varchar DEFAULT 'A', "SchoolGrade" varchar DEFAULT '0', "SchoolClass" varchar DEFAULT '0',
  "SchoolNumber" varchar DEFAULT '0', "RfCardNumber" varchar DEFAULT '', "RfCardNumberReal" varchar DEFAULT '',
  "Email" varchar DEFAULT '', "Zip" varchar DEFAULT '', "Address1" varchar DEFAULT '', "Address2" varchar DEFAULT '', "EtcMemo" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v_idx integer := COALESCE($2, 0);
BEGIN
  IF COALESCE(trim($3), '') = '' THEN RETURN -1; END IF;
  IF v_idx = 0 THEN
    INSERT INTO "Member" ("CompanyKey", "MemberName", "MemberStatus") VALUES ($1, trim($3), 'N') RETURNING "Member"."MemberIdx" INTO v_idx;
  ELSIF NOT EXISTS (SELECT 1 FROM "Member" x WHERE x."MemberIdx" = v_idx AND x."CompanyKey" = $1 AND NOT x."DeleteTF") THEN
    RETURN -2;
  END IF;
  UPDATE "Member" x SET "MemberName" = trim($3), "SmsDenyTF" = COALESCE($4, false), "Tel" = COALESCE($5, ''), "MobileC" = COALESCE($6, ''),
    "MobileP" = COALESCE($7, ''), "MobileMemoP" = COALESCE($8, ''), "SchoolID" = COALESCE($9, ''),
    "GradeIdx" = COALESCE(NULLIF($10, '')::integer, 0), "NickName" = COALESCE($11, ''), "MotherName" = COALESCE($12, ''),
    "FatherName" = COALESCE($13, ''), "Jumin" = COALESCE($14, ''), "ManTF" = COALESCE($15, true), "SchoolName" = COALESCE($16, ''),
    "BrithYear" = COALESCE($17, 0), "BirthDay" = COALESCE($18, ''), "BrithSunTF" = COALESCE($19, true),
    "SchoolDiv" = COALESCE(NULLIF($20, ''), 'A'), "SchoolGrade" = COALESCE(NULLIF($21, '')::integer, 0),
    "SchoolClass" = COALESCE(NULLIF($22, '')::integer, 0), "SchoolNumber" = COALESCE(NULLIF($23, ''), '0'),
    "RfCardNumber" = COALESCE($24, ''), "RfCardNumberReal" = COALESCE($25, ''), "Email" = COALESCE($26, ''), "Zip" = COALESCE($27, ''),
    "Address1" = COALESCE($28, ''), "Address2" = COALESCE($29, ''), "EtcMemo" = COALESCE($30, '')
  WHERE x."MemberIdx" = v_idx;
  RETURN v_idx;
END $$;

-- a suggested school ID for a new member: the company's highest numeric ID + 1, else <year>0001
CREATE OR REPLACE FUNCTION "SP_Member_SELECT_FOR_New_SchoolID"("CompanyKey" varchar DEFAULT NULL)
RETURNS varchar LANGUAGE sql STABLE AS $$
  SELECT COALESCE((max(m."SchoolID"::numeric) + 1)::text, to_char(now(), 'YYYY') || '0001')::varchar
  FROM "Member" m WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF" AND m."SchoolID" ~ '^[0-9]{1,18}$'
$$;

-- the name of another member of the company holding this school ID, '' when it is free
CREATE OR REPLACE FUNCTION "SP_Member_SELECT_FOR_SchoolID_Check"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT 0,
  "SchoolID" varchar DEFAULT '')
RETURNS varchar LANGUAGE sql STABLE AS $$
  SELECT COALESCE((SELECT m."MemberName" FROM "Member" m WHERE m."CompanyKey" = $1 AND m."MemberIdx" <> COALESCE($2, 0)
                   AND NOT m."DeleteTF" AND COALESCE($3, '') <> '' AND m."SchoolID" = $3 ORDER BY m."MemberIdx" LIMIT 1), '')
$$;

CREATE OR REPLACE FUNCTION "SP_Member_SELECT_For_Modify"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS SETOF "Member_View" LANGUAGE sql STABLE AS $$
  SELECT * FROM "Member_View" m WHERE m."CompanyKey" = $1 AND m."MemberIdx" = $2 AND NOT m."DeleteTF"
$$;

CREATE OR REPLACE FUNCTION "SP_Member_SELECT_FOR_MemberInfoDetail"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS SETOF "Member_View" LANGUAGE sql STABLE AS $$
  SELECT * FROM "Member_View" m WHERE m."CompanyKey" = $1 AND m."MemberIdx" = $2 AND NOT m."DeleteTF"
$$;

CREATE OR REPLACE FUNCTION "SP_Member_SELECT_For_Name"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS SETOF "Member_View" LANGUAGE sql STABLE AS $$
  SELECT * FROM "Member_View" m WHERE m."CompanyKey" = $1 AND m."MemberIdx" = $2
$$;

-- ExecuteScalar > 0: the member's index
CREATE OR REPLACE FUNCTION "SP_Member_UPDATE_FOR_RfCard"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "RfCardNumber" varchar DEFAULT '', "RfCardNumberReal" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Member" x SET "RfCardNumber" = COALESCE($3, ''), "RfCardNumberReal" = COALESCE($4, '')
             WHERE x."CompanyKey" = $1 AND x."MemberIdx" = $2 AND NOT x."DeleteTF" RETURNING x."MemberIdx")
  SELECT COALESCE((SELECT "MemberIdx" FROM u), 0)
$$;

CREATE OR REPLACE FUNCTION "SP_Member_UPDATE_FOR_Barcode"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "BarcodeNumber" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Member" x SET "BarcodeNumber" = COALESCE($3, '')
             WHERE x."CompanyKey" = $1 AND x."MemberIdx" = $2 AND NOT x."DeleteTF" RETURNING x."MemberIdx")
  SELECT COALESCE((SELECT "MemberIdx" FROM u), 0)
$$;

-- ExecuteScalar > 0: the fingerprint's index
CREATE OR REPLACE FUNCTION "SP_Member_FingerPrint_INSERT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "FingerImage1" bytea DEFAULT NULL, "FingerImage2" bytea DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  INSERT INTO "Member_FingerPrint" ("CompanyKey", "MemberIdx", "FingerImage1", "FingerImage2")
  SELECT $1, $2, $3, $4 WHERE EXISTS (SELECT 1 FROM "Member" m WHERE m."MemberIdx" = $2 AND m."CompanyKey" = $1)
  ON CONFLICT ("MemberIdx") DO UPDATE SET "FingerImage1" = EXCLUDED."FingerImage1", "FingerImage2" = EXCLUDED."FingerImage2", "RegDate" = now()
  RETURNING "FingerPrintIdx"
$$;

-- ExecuteNonQuery > 0: deleted
CREATE OR REPLACE FUNCTION "SP_Member_FingerPrint_DELETE"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS SETOF integer LANGUAGE sql AS $$
  DELETE FROM "Member_FingerPrint" f WHERE f."CompanyKey" = $1 AND f."MemberIdx" = $2 RETURNING 1
$$;

-- OnlyDateTF: the date only (the photo cache compares it)
CREATE OR REPLACE FUNCTION "SP_Member_Photo_SELECT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "OnlyDateTF" boolean DEFAULT false)
RETURNS TABLE("MemberIdx" integer, "RegDate" timestamp, "PhotoImage" bytea) LANGUAGE sql STABLE AS $$
  SELECT p."MemberIdx", p."RegDate", CASE WHEN $3 THEN NULL ELSE p."PhotoImage" END
  FROM "Member_Photo" p WHERE p."CompanyKey" = $1 AND p."MemberIdx" = $2 AND p."PhotoImage" IS NOT NULL
$$;

CREATE OR REPLACE FUNCTION "SP_Member_Photo_INSERT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "PhotoImage" bytea DEFAULT NULL)
RETURNS SETOF integer LANGUAGE sql AS $$
  INSERT INTO "Member_Photo" ("CompanyKey", "MemberIdx", "PhotoImage") VALUES ($1, $2, $3)
  ON CONFLICT ("MemberIdx") DO UPDATE SET "PhotoImage" = EXCLUDED."PhotoImage", "RegDate" = now()
  RETURNING 1
$$;

CREATE OR REPLACE FUNCTION "SP_Member_Photo_DELETE"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS SETOF integer LANGUAGE sql AS $$
  DELETE FROM "Member_Photo" p WHERE p."CompanyKey" = $1 AND p."MemberIdx" = $2 RETURNING 1
$$;

---------------------------------------------------------------------------------------------
-- Phones, grade, memo
---------------------------------------------------------------------------------------------
-- the member's own numbers (its record: not deletable, PhoneIdx < 0) and the extra ones
CREATE OR REPLACE FUNCTION "SP_Member_Phone_SELECT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" varchar DEFAULT NULL)
RETURNS TABLE("PhoneIdx" integer, "PhoneDiv" varchar, "PhoneDivText" varchar, "PhoneNumber" varchar, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT v.* FROM "Member_View" m,
    LATERAL (VALUES (-1, 'B'::varchar, '학생'::varchar, m."MobileC", m."MemberName"),
                    (-2, 'C', COALESCE(NULLIF(m."MobileMemoP", ''), '부모')::varchar, m."MobileP", m."ParentName"),
                    (-3, 'A', '집', m."Tel", m."MemberName")) v
  WHERE m."CompanyKey" = $1 AND m."MemberIdx" = NULLIF(trim($2), '')::integer
  UNION ALL
  SELECT p."PhoneIdx", p."PhoneDiv", COALESCE(d."PhoneDivText", '')::varchar, p."PhoneNumber", p."EtcMemo"
  FROM "Member_Phone" p LEFT JOIN "Member_Phone_Div" d ON d."PhoneDiv" = p."PhoneDiv"
  WHERE p."CompanyKey" = $1 AND p."MemberIdx" = NULLIF(trim($2), '')::integer
$$;

-- ExecuteScalar: >= 0 deleted, -2 the member's own number (change it in the member's details)
CREATE OR REPLACE FUNCTION "SP_Member_Phone_DELETE"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "PhoneIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (DELETE FROM "Member_Phone" p WHERE p."CompanyKey" = $1 AND p."MemberIdx" = $2 AND p."PhoneIdx" = $3 RETURNING 1)
  SELECT CASE WHEN $3 < 0 THEN -2 ELSE (SELECT count(*)::int FROM d) END
$$;

-- moves the member one grade up (the company's grades in order); -101: no higher grade set up
CREATE OR REPLACE FUNCTION "SP_Member_UPDATE_For_Grade"("CompanyKey" varchar DEFAULT NULL, "Memberidx" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v_member integer := NULLIF(trim($2), '')::integer; v_cur integer; v_next integer;
BEGIN
  SELECT m."GradeIdx" INTO v_cur FROM "Member" m WHERE m."CompanyKey" = $1 AND m."MemberIdx" = v_member AND NOT m."DeleteTF";
  IF NOT FOUND THEN RETURN 0; END IF;
  SELECT g."GradeIdx" INTO v_next FROM "Company_MemberGrade" g
  WHERE g."CompanyKey" = $1 AND NOT g."DeleteTF"
    AND (g."OrderNum", g."GradeIdx") > COALESCE((SELECT (c."OrderNum", c."GradeIdx") FROM "Company_MemberGrade" c WHERE c."GradeIdx" = v_cur), (-2147483648, 0))
  ORDER BY g."OrderNum", g."GradeIdx" LIMIT 1;
  IF v_next IS NULL THEN RETURN -101; END IF;
  UPDATE "Member" m SET "GradeIdx" = v_next WHERE m."MemberIdx" = v_member;
  RETURN v_member;
END $$;

CREATE OR REPLACE FUNCTION "SP_Member_Info_UPDATE_FOR_EtcMemo"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "EtcMemo" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Member" x SET "EtcMemo" = COALESCE($3, '') WHERE x."CompanyKey" = $1 AND x."MemberIdx" = $2 RETURNING x."MemberIdx")
  SELECT COALESCE((SELECT "MemberIdx" FROM u), 0)
$$;

---------------------------------------------------------------------------------------------
-- Ending and deleting
---------------------------------------------------------------------------------------------
-- ends the member's subjects and makes it 미등록; ExecuteScalar: the member's index, -2 already ended, 0 none
CREATE OR REPLACE FUNCTION "SP_Member_UPDATE_FOR_End"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE m record;
BEGIN
  SELECT * INTO m FROM "Member" x WHERE x."CompanyKey" = $1 AND x."MemberIdx" = $2 AND NOT x."DeleteTF";
  IF NOT FOUND THEN RETURN 0; END IF;
  IF m."MemberEndDate" IS NOT NULL AND m."MemberStatus" IN ('C', 'N', 'Q')
     AND NOT EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberIdx" = $2 AND s."SubjectStatus" = 'A' AND NOT s."DeleteTF") THEN
    RETURN -2;
  END IF;
  UPDATE "Member_Subject" s SET "SubjectStatus" = 'B', "EndDate" = COALESCE($3, now())
  WHERE s."MemberIdx" = $2 AND s."SubjectStatus" <> 'B' AND NOT s."DeleteTF";
  UPDATE "Member" x SET "MemberStatus" = 'C', "MemberEndDate" = COALESCE($3, now()) WHERE x."MemberIdx" = $2;
  RETURN $2;
END $$;

-- marks the member deleted; ExecuteScalar: the member's index, 0 refused (enrolled: end it first)
CREATE OR REPLACE FUNCTION "SP_Member_UPDATE_FOR_Delete"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Member" x SET "DeleteTF" = true
             WHERE x."CompanyKey" = $1 AND x."MemberIdx" = $2 AND NOT x."DeleteTF" AND x."MemberStatus" NOT IN ('A', 'U')
             RETURNING x."MemberIdx")
  SELECT COALESCE((SELECT "MemberIdx" FROM u), 0)
$$;

-- former members: ended (MemberEndDate) or left (퇴교), with the status filter
CREATE OR REPLACE FUNCTION "SP_UP_Member_SELECT_FOR_OverMemberInfo_List"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT '', "Keyword" varchar DEFAULT '')
RETURNS SETOF "Member_View" LANGUAGE sql STABLE AS $$
  SELECT * FROM "Member_View" m WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF"
    AND (m."MemberEndDate" IS NOT NULL OR m."MemberStatus" = 'Q') AND m."MemberStatus" NOT IN ('A', 'U')
    AND member_status_in(m."MemberStatus", $2) AND member_matches(m, $3)
  ORDER BY m."MemberName", m."MemberIdx"
$$;

---------------------------------------------------------------------------------------------
-- Lists and searches
---------------------------------------------------------------------------------------------
-- the member-info list; SubjectIdx/TeacherIdx 0 = all (they come only with the open search panel)
CREATE OR REPLACE FUNCTION "SP_Member_SELECT_For_MemberInfo_List"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT '',
  "SubjectIdx" integer DEFAULT 0, "TeacherIdx" integer DEFAULT 0, "Keyword" varchar DEFAULT '')
RETURNS SETOF "Member_View" LANGUAGE sql STABLE AS $$
  SELECT * FROM "Member_View" m WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF" AND member_status_in(m."MemberStatus", $2)
    AND (COALESCE($3, 0) = 0 OR EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberIdx" = m."MemberIdx" AND s."SubjectIdx" = $3 AND NOT s."DeleteTF"))
    AND (COALESCE($4, 0) = 0 OR EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberIdx" = m."MemberIdx" AND s."TeacherIdx" = $4 AND NOT s."DeleteTF"))
    AND member_matches(m, $5)
  ORDER BY m."MemberName", m."MemberIdx"
$$;

-- SearchDiv: A all fields, B name, C nickname, D school ID, E phone numbers
CREATE OR REPLACE FUNCTION "SP_Member_SELECT_FOR_Search"("CompanyKey" varchar DEFAULT NULL, "SearchDiv" varchar DEFAULT 'A', "Keyword" varchar DEFAULT '')
RETURNS SETOF "Member_View" LANGUAGE sql STABLE AS $$
  SELECT * FROM "Member_View" m WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF" AND CASE COALESCE($2, 'A')
      WHEN 'B' THEN strpos(m."MemberName", COALESCE($3, '')) > 0
      WHEN 'C' THEN strpos(m."NickName", COALESCE($3, '')) > 0
      WHEN 'D' THEN strpos(m."SchoolID", COALESCE($3, '')) > 0
      WHEN 'E' THEN COALESCE(regexp_replace($3, '\D', '', 'g'), '') <> ''
                    AND (strpos(m."MobileC", regexp_replace($3, '\D', '', 'g')) > 0 OR strpos(m."MobileP", regexp_replace($3, '\D', '', 'g')) > 0
                         OR strpos(m."Tel", regexp_replace($3, '\D', '', 'g')) > 0)
      ELSE member_matches(m, $3) END
  ORDER BY m."MemberName", m."MemberIdx"
$$;

-- one row per member-subject (members without one get a row with MemberSubjectIdx 0)
CREATE OR REPLACE FUNCTION "SP_Member_SELECT_FOR_MemberList_List"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT '',
  "SubjectStatus" varchar DEFAULT '', "SubjectIdx" integer DEFAULT 0, "TeacherIdx" integer DEFAULT 0, "ClassRoomIdx" integer DEFAULT 0,
  "MemberGradeIdx" integer DEFAULT 0, "SchoolDiv" varchar DEFAULT '', "SchoolGrade" integer DEFAULT 0, "Keyword" varchar DEFAULT '')
RETURNS TABLE("MemberIdx" integer, "MemberName" varchar, "NickName" varchar, "SchoolID" varchar, "GradeName" varchar, "StatusText" varchar,
  "ColorNumber" integer, "MemberStatus" varchar, "MobileC" varchar, "MobileP" varchar, "MotherName" varchar, "FatherName" varchar,
  "BirthDay" varchar, "BrithSunTF" boolean, "SchoolName" varchar, "SchoolDivText" varchar, "SchoolGrade" integer, "SchoolClass" integer,
  "SchoolNumber" varchar, "EtcMemo" text, "Tel" varchar, "Zip" varchar, "Address1" varchar, "Address2" varchar, "MemberSubjectIdx" integer, "SubjectIdx" integer, "Subject" varchar, "SubjectColor" integer,
  "Teacher" varchar, "ClassRoom" varchar, "EndDate" timestamp, "PayDateTF" boolean, "MonthlyDay" integer, "SubjectStatus" varchar)
LANGUAGE sql STABLE AS $$
  SELECT m."MemberIdx", m."MemberName", m."NickName", m."SchoolID", m."GradeName", m."StatusText", m."ColorNumber", m."MemberStatus",
         m."MobileC", m."MobileP", m."MotherName", m."FatherName", m."BirthDay", m."BrithSunTF", m."SchoolName", m."SchoolDivText",
         m."SchoolGrade", m."SchoolClass", m."SchoolNumber", m."EtcMemo", m."Tel", m."Zip", m."Address1", m."Address2", COALESCE(s."MemberSubjectIdx", 0), COALESCE(s."SubjectIdx", 0),
         COALESCE(c."Subject", '')::varchar, COALESCE(c."SubjectColor", -16777216), COALESCE(t."Teacher", '')::varchar,
         COALESCE(r."ClassRoom", '')::varchar, s."EndDate", COALESCE(s."PayDateTF", false), COALESCE(s."MonthlyDay", 0),
         COALESCE(s."SubjectStatus", '')::varchar
  FROM "Member_View" m
  LEFT JOIN "Member_Subject" s ON s."MemberIdx" = m."MemberIdx" AND NOT s."DeleteTF"
  LEFT JOIN "Company_Subject" c ON c."SubjectIdx" = s."SubjectIdx"
  LEFT JOIN "Company_Teacher" t ON t."TeacherIdx" = s."TeacherIdx"
  LEFT JOIN "Company_ClassRoom" r ON r."ClassRoomIdx" = s."ClassRoomIdx"
  WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF" AND member_status_in(m."MemberStatus", $2)
    AND (COALESCE($3, '') IN ('', '0') OR s."SubjectStatus" = $3)
    AND (COALESCE($4, 0) = 0 OR s."SubjectIdx" = $4) AND (COALESCE($5, 0) = 0 OR s."TeacherIdx" = $5)
    AND (COALESCE($6, 0) = 0 OR s."ClassRoomIdx" = $6) AND (COALESCE($7, 0) = 0 OR m."GradeIdx" = $7)
    AND (COALESCE($8, '') IN ('', '0') OR m."SchoolDiv" = $8) AND (COALESCE($9, 0) = 0 OR m."SchoolGrade" = $9)
    AND member_matches(m, $10)
  ORDER BY m."MemberName", m."MemberIdx", s."MemberSubjectIdx"
$$;

-- HaveCardTF (fnSetComboAttendCardReg): 2/NULL all, 1 with an RF card, 0 without
CREATE OR REPLACE FUNCTION "SP_Member_SELECT_FOR_AttendCard"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT '',
  "HaveCardTF" integer DEFAULT 2, "Keyword" varchar DEFAULT '')
RETURNS SETOF "Member_View" LANGUAGE sql STABLE AS $$
  SELECT * FROM "Member_View" m WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF" AND member_status_in(m."MemberStatus", $2)
    AND CASE COALESCE($3, 2) WHEN 1 THEN m."RfCardNumber" <> '' WHEN 0 THEN m."RfCardNumber" = '' ELSE true END
    AND member_matches(m, $4)
  ORDER BY m."MemberName", m."MemberIdx"
$$;

-- SmsDenyTF (fnSetComboSmsDeny): 2/NULL all, 1 refusing, 0 receiving
CREATE OR REPLACE FUNCTION "SP_Member_SELECT_FOR_SmsDeny_List"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT '',
  "SmsDenyTF" integer DEFAULT 2, "Keyword" varchar DEFAULT '')
RETURNS SETOF "Member_View" LANGUAGE sql STABLE AS $$
  SELECT * FROM "Member_View" m WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF" AND member_status_in(m."MemberStatus", $2)
    AND CASE COALESCE($3, 2) WHEN 1 THEN m."SmsDenyTF" WHEN 0 THEN NOT m."SmsDenyTF" ELSE true END
    AND member_matches(m, $4)
  ORDER BY m."MemberName", m."MemberIdx"
$$;

CREATE OR REPLACE FUNCTION "SP_Member_UPDATE_FOR_SmsDeny"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "SmsDenyTF" boolean DEFAULT false)
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Member" x SET "SmsDenyTF" = COALESCE($3, false) WHERE x."CompanyKey" = $1 AND x."MemberIdx" = $2 AND NOT x."DeleteTF" RETURNING 1)
  SELECT count(*)::int FROM u
$$;

-- members registered in the period, one row per subject
CREATE OR REPLACE FUNCTION "PJ_RaldeLinDB"."SP_UP_MEMBER_SELECT_FOR_MEMBERLIST_NEWMEMBER"("CompanyKey" varchar DEFAULT NULL, "SubjectIdx" integer DEFAULT 0,
  "TeacherIdx" integer DEFAULT 0, "ClassRoomIdx" integer DEFAULT 0, "SchoolDiv" varchar DEFAULT '', "StartDate" timestamp DEFAULT NULL,
  "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT '')
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar, "NickName" varchar,
  "SchoolName" varchar, "SchoolDivText" varchar, "Subject" varchar, "SubjectColor" integer, "Teacher" varchar, "ClassRoom" varchar,
  "MemberRegDate" timestamp, "MobileC" varchar, "MobileP" varchar)
LANGUAGE sql STABLE AS $$
  SELECT m."MemberIdx", COALESCE(s."MemberSubjectIdx", 0), m."SchoolID", m."MemberName", m."NickName", m."SchoolName", m."SchoolDivText",
         COALESCE(c."Subject", '')::varchar, COALESCE(c."SubjectColor", -16777216), COALESCE(t."Teacher", '')::varchar,
         COALESCE(r."ClassRoom", '')::varchar, m."RegDate", m."MobileC", m."MobileP"
  FROM public."Member_View" m
  LEFT JOIN public."Member_Subject" s ON s."MemberIdx" = m."MemberIdx" AND NOT s."DeleteTF"
  LEFT JOIN public."Company_Subject" c ON c."SubjectIdx" = s."SubjectIdx"
  LEFT JOIN public."Company_Teacher" t ON t."TeacherIdx" = s."TeacherIdx"
  LEFT JOIN public."Company_ClassRoom" r ON r."ClassRoomIdx" = s."ClassRoomIdx"
  WHERE m."CompanyKey" = $1 AND NOT m."DeleteTF"
    AND ($6 IS NULL OR m."RegDate" >= $6) AND ($7 IS NULL OR m."RegDate" <= $7)
    AND (COALESCE($2, 0) = 0 OR s."SubjectIdx" = $2) AND (COALESCE($3, 0) = 0 OR s."TeacherIdx" = $3)
    AND (COALESCE($4, 0) = 0 OR s."ClassRoomIdx" = $4) AND (COALESCE($5, '') IN ('', '0') OR m."SchoolDiv" = $5)
    AND public.member_matches(m, $8)
  ORDER BY m."RegDate" DESC, m."MemberIdx", s."MemberSubjectIdx"
$$;

-- the company's subjects for the by-class screen (all of them, also the ones not running)
CREATE OR REPLACE FUNCTION "SP_COMPANY_SUBJECT_SELECT"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("SubjectIdx" integer, "Subject" varchar, "SubjectColor" integer, "DoTF" boolean)
LANGUAGE sql STABLE AS $$
  SELECT s."SubjectIdx", s."Subject", s."SubjectColor", s."DoTF" FROM "Company_Subject" s
  WHERE s."CompanyKey" = $1 AND NOT s."DeleteTF" ORDER BY s."OrderNum", s."SubjectIdx"
$$;

-- members of a subject; MemberSubjectStatus 0 all, else the subject status' sort number
-- (1 정상 A, 2 연기 C, 3 종료 B); RegDateTF limits to subjects started in the period
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_SUBJECT_SELECT_FOR_SUBJECT"("CompanyKey" varchar DEFAULT NULL, "SubjectIdx" integer DEFAULT 0,
  "TeacherIdx" integer DEFAULT 0, "ClassRoomIdx" integer DEFAULT 0, "GradeIdx" varchar DEFAULT '', "MemberSubjectStatus" integer DEFAULT 0,
  "RegDateTF" boolean DEFAULT false, "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar, "MemberStatus" varchar,
  "NickName" varchar, "GradeName" varchar, "MobileC" varchar, "MobileP" varchar, "SubjectIdx" integer, "Subject" varchar,
  "SubjectStatus" varchar, "SubjectStatusText" varchar, "RegDate" timestamp, "EndDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT m."MemberIdx", s."MemberSubjectIdx", m."SchoolID", m."MemberName", m."MemberStatus", m."NickName", m."GradeName",
         m."MobileC", m."MobileP", s."SubjectIdx", COALESCE(c."Subject", '')::varchar, s."SubjectStatus",
         COALESCE(st."StatusText", '')::varchar, s."StartDate", CASE WHEN s."SubjectStatus" = 'B' THEN s."EndDate" END
  FROM "Member_Subject" s
  JOIN "Member_View" m ON m."MemberIdx" = s."MemberIdx" AND NOT m."DeleteTF"
  LEFT JOIN "Company_Subject" c ON c."SubjectIdx" = s."SubjectIdx"
  LEFT JOIN "Member_Subject_Status" st ON st."SubjectStatus" = s."SubjectStatus"
  WHERE s."CompanyKey" = $1 AND NOT s."DeleteTF" AND (COALESCE($2, 0) = 0 OR s."SubjectIdx" = $2)
    AND (COALESCE($3, 0) = 0 OR s."TeacherIdx" = $3) AND (COALESCE($4, 0) = 0 OR s."ClassRoomIdx" = $4)
    AND (COALESCE($5, '') IN ('', '0') OR m."GradeIdx"::text = $5)
    AND (COALESCE($6, 0) = 0 OR st."SortNum" = $6)
    AND (NOT COALESCE($7, false) OR (s."StartDate" >= $8 AND s."StartDate" <= $9))
  ORDER BY m."MemberName", s."MemberSubjectIdx"
$$;

---------------------------------------------------------------------------------------------
-- Subjects of a member
---------------------------------------------------------------------------------------------
-- MemberSubjectIdx 0/NULL: all the member's subjects
CREATE OR REPLACE FUNCTION "SP_Member_Subject_SELECT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" varchar DEFAULT NULL, "MemberSubjectIdx" integer DEFAULT 0)
RETURNS TABLE("MemberSubjectIdx" integer, "MemberIdx" integer, "SubjectIdx" integer, "Subject" varchar, "TeacherIdx" integer, "Teacher" varchar,
  "ClassRoomIdx" integer, "ClassRoom" varchar, "SubjectStatus" varchar, "StatusText" varchar, "ColorNumber" integer, "Price" integer,
  "UncollectMoney" integer, "StartDate" timestamp, "EndDate" timestamp, "PayDateTF" boolean, "MonthlyDay" integer, "AutoTermTF" boolean,
  "EtcMemo" varchar, "RegDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT s."MemberSubjectIdx", s."MemberIdx", s."SubjectIdx", COALESCE(c."Subject", '')::varchar, s."TeacherIdx", COALESCE(t."Teacher", '')::varchar,
         s."ClassRoomIdx", COALESCE(r."ClassRoom", '')::varchar, s."SubjectStatus", COALESCE(st."StatusText", '')::varchar,
         COALESCE(st."ColorNumber", -16777216), s."Price", s."UncollectMoney", s."StartDate", s."EndDate", s."PayDateTF", s."MonthlyDay",
         s."AutoTermTF", s."EtcMemo", s."RegDate"
  FROM "Member_Subject" s
  LEFT JOIN "Company_Subject" c ON c."SubjectIdx" = s."SubjectIdx"
  LEFT JOIN "Company_Teacher" t ON t."TeacherIdx" = s."TeacherIdx"
  LEFT JOIN "Company_ClassRoom" r ON r."ClassRoomIdx" = s."ClassRoomIdx"
  LEFT JOIN "Member_Subject_Status" st ON st."SubjectStatus" = s."SubjectStatus"
  WHERE s."CompanyKey" = $1 AND s."MemberIdx" = NULLIF(trim($2), '')::integer AND NOT s."DeleteTF"
    AND (COALESCE($3, 0) = 0 OR s."MemberSubjectIdx" = $3)
  ORDER BY (s."SubjectStatus" = 'A') DESC, s."MemberSubjectIdx" DESC
$$;

-- MemberSubjectidx 0 adds (-1: the member already has this subject running), else changes;
-- ExecuteScalar: the member-subject's index. An active subject makes the member 정상.
CREATE OR REPLACE FUNCTION "SP_Member_Subject_INSERT2"("CompanyKey" varchar DEFAULT NULL, "Memberidx" integer DEFAULT NULL,
  "MemberSubjectidx" integer DEFAULT 0, "Price" integer DEFAULT 0, "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL,
  "EtcMemo" varchar DEFAULT '', "SubjectStatus" varchar DEFAULT 'A', "ClassRoomidx" integer DEFAULT 0, "Teacheridx" integer DEFAULT 0,
  "Subjectidx" integer DEFAULT 0, "PayDateTF" boolean DEFAULT true, "MonthlyDay" integer DEFAULT NULL, "AutoTermTF" boolean DEFAULT false,
  "UncollectMoney" integer DEFAULT 0)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v_idx integer := COALESCE($3, 0); v_status varchar := COALESCE(NULLIF($8, ''), 'A');
BEGIN
  IF NOT EXISTS (SELECT 1 FROM "Member" m WHERE m."MemberIdx" = $2 AND m."CompanyKey" = $1 AND NOT m."DeleteTF") THEN RETURN -2; END IF;
  IF v_idx = 0 THEN
    IF EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberIdx" = $2 AND s."SubjectIdx" = COALESCE($11, 0)
               AND s."SubjectStatus" = 'A' AND NOT s."DeleteTF") THEN RETURN -1; END IF;
    INSERT INTO "Member_Subject" ("CompanyKey", "MemberIdx", "SubjectIdx") VALUES ($1, $2, COALESCE($11, 0))
    RETURNING "Member_Subject"."MemberSubjectIdx" INTO v_idx;
  END IF;
  UPDATE "Member_Subject" s SET "SubjectIdx" = COALESCE($11, s."SubjectIdx"), "Price" = COALESCE($4, 0),
    "StartDate" = COALESCE($5, s."StartDate"), "EndDate" = COALESCE($6, s."EndDate"), "EtcMemo" = COALESCE($7, ''),
    "SubjectStatus" = v_status, "ClassRoomIdx" = COALESCE($9, 0), "TeacherIdx" = COALESCE($10, 0),
    "PayDateTF" = COALESCE($12, true), "MonthlyDay" = COALESCE($13, extract(day FROM COALESCE($5, now()))::int),
    "AutoTermTF" = COALESCE($14, false), "UncollectMoney" = COALESCE($15, 0)
  WHERE s."MemberSubjectIdx" = v_idx AND s."MemberIdx" = $2;
  IF NOT FOUND THEN RETURN -2; END IF;
  IF v_status = 'A' THEN
    UPDATE "Member" m SET "MemberStatus" = 'A' WHERE m."MemberIdx" = $2 AND m."MemberStatus" IN ('N', 'W', 'Q');
  END IF;
  RETURN v_idx;
END $$;

-- ExecuteScalar: > 0 deleted; the member is 미등록 again when no subject runs any more
CREATE OR REPLACE FUNCTION "SP_Member_Subject_DELETE"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "MemberSubjectIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
  UPDATE "Member_Subject" s SET "DeleteTF" = true WHERE s."CompanyKey" = $1 AND s."MemberIdx" = $2 AND s."MemberSubjectIdx" = $3 AND NOT s."DeleteTF";
  IF NOT FOUND THEN RETURN 0; END IF;
  UPDATE "Member" m SET "MemberStatus" = 'N' WHERE m."MemberIdx" = $2 AND m."MemberStatus" IN ('A', 'U')
    AND NOT EXISTS (SELECT 1 FROM "Member_Subject" s WHERE s."MemberIdx" = $2 AND s."SubjectStatus" = 'A' AND NOT s."DeleteTF");
  RETURN $3;
END $$;


-- subjects that ended (frmMemberInfo's ended-subjects list)
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_SELECT_FOR_SECEDE"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" varchar DEFAULT NULL)
RETURNS TABLE("MemberSubjectIdx" integer, "MemberEndDate" timestamp, "Subject" varchar, "Teacher" varchar, "StartDate" timestamp, "EndDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT s."MemberSubjectIdx", s."EndDate", COALESCE(c."Subject", '')::varchar, COALESCE(t."Teacher", '')::varchar, s."StartDate", s."EndDate"
  FROM "Member_Subject" s
  LEFT JOIN "Company_Subject" c ON c."SubjectIdx" = s."SubjectIdx"
  LEFT JOIN "Company_Teacher" t ON t."TeacherIdx" = s."TeacherIdx"
  WHERE s."CompanyKey" = $1 AND s."MemberIdx" = NULLIF(trim($2), '')::integer AND s."SubjectStatus" = 'B' AND NOT s."DeleteTF"
  ORDER BY s."EndDate" DESC
$$;

---------------------------------------------------------------------------------------------
-- The member-info tabs: payments, attendance, SMS, calls, points, tests
---------------------------------------------------------------------------------------------
-- subject payments (ItemDiv A) and other payments (their own ItemDiv), newest first
CREATE OR REPLACE FUNCTION "SP_Member_Pay_SELECT_FOR_MemberInfo_Total"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS TABLE("PayIdx" integer, "ItemDiv" varchar, "PayDate" timestamp, "PaymentDiv" varchar, "PaymentDivText" varchar, "CardName" varchar,
  "PayTitle" varchar, "StartDate" timestamp, "EndDate" timestamp, "PayMoney" integer, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT * FROM (
    SELECT p."PayIdx", 'A'::varchar, p."PayDate", p."PaymentDiv", COALESCE(d."PaymentDivText", '')::varchar, p."CardName", p."PayTitle",
           p."StartDate", p."EndDate", p."PayMoney", p."EtcMemo"
    FROM "Member_Pay" p LEFT JOIN "Member_Pay_Div" d ON d."PaymentDiv" = p."PaymentDiv"
    WHERE p."CompanyKey" = $1 AND p."MemberIdx" = $2 AND NOT p."DeleteTF"
    UNION ALL
    SELECT p."PayIdx", COALESCE(NULLIF(p."ItemDiv", ''), 'C')::varchar, p."PayDate", p."PaymentDiv", COALESCE(d."PaymentDivText", '')::varchar,
           p."CardName", p."PayTitle", NULL::timestamp, NULL::timestamp, p."PayMoney", p."EtcMemo"
    FROM "Member_Pay_Etc" p LEFT JOIN "Member_Pay_Div" d ON d."PaymentDiv" = p."PaymentDiv"
    WHERE p."CompanyKey" = $1 AND p."MemberIdx" = $2 AND NOT p."DeleteTF") x
  ORDER BY 3 DESC, 1 DESC
$$;

CREATE OR REPLACE FUNCTION "SP_UP_Member_Attend_SELECT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" varchar DEFAULT NULL,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS TABLE("AttendIdx" integer, "MemberSubjectIdx" integer, "RegDate" timestamp, "AttendDiv" varchar, "StatusText" varchar, "DivColor" integer,
  "WayText" varchar, "WayColor" integer, "EtcMemo" varchar, "Subject" varchar)
LANGUAGE sql STABLE AS $$
  SELECT a."AttendIdx", a."MemberSubjectIdx", a."RegDate", a."AttendDiv", COALESCE(d."StatusText", '')::varchar, COALESCE(d."ColorNumber", -16777216),
         COALESCE(w."WayText", '')::varchar, COALESCE(w."WayColor", -16777216), a."EtcMemo", COALESCE(c."Subject", '')::varchar
  FROM "Member_Attend" a
  LEFT JOIN "Member_Attend_Div" d ON d."AttendDiv" = a."AttendDiv"
  LEFT JOIN "Member_Attend_Way" w ON w."AttendWay" = a."AttendWay"
  LEFT JOIN "Company_Subject" c ON c."SubjectIdx" = a."SubjectIdx"
  WHERE a."CompanyKey" = $1 AND a."MemberIdx" = NULLIF(trim($2), '')::integer AND NOT a."DeleteTF"
    AND ($3 IS NULL OR a."RegDate" >= $3) AND ($4 IS NULL OR a."RegDate" <= $4)
  ORDER BY a."RegDate" DESC, a."AttendIdx" DESC
$$;


CREATE OR REPLACE FUNCTION "SP_Company_Call_SELECT_FOR_MemberList"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" varchar DEFAULT NULL,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT '')
RETURNS TABLE("CallIdx" integer, "RegDate" timestamp, "SenderNumber" varchar, "ReceiverLine" varchar, "InbounsTF" boolean, "AbsentTF" boolean,
  "CallTime" varchar, "CallTitle" varchar, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT c."CallIdx", c."RegDate", c."SenderNumber", c."ReceiverLine", c."InbounsTF", c."AbsentTF", c."CallTime", c."CallTitle", c."EtcMemo"
  FROM "Company_Call" c
  LEFT JOIN "Member" m ON m."MemberIdx" = NULLIF(trim($2), '')::integer
  WHERE c."CompanyKey" = $1
    AND (c."MemberIdx" = m."MemberIdx" OR c."MemberIdx" = 0 AND c."SenderNumber" <> '' AND c."SenderNumber" IN (m."MobileC", m."MobileP", m."Tel"))
    AND ($3 IS NULL OR c."RegDate" >= $3) AND ($4 IS NULL OR c."RegDate" <= $4)
    AND (COALESCE($5, '') = '' OR strpos(c."CallTitle" || ' ' || c."EtcMemo", $5) > 0)
  ORDER BY c."RegDate" DESC
$$;

CREATE OR REPLACE FUNCTION "SP_WiseMentor_TestResult_SELECT_FOR_Member"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS TABLE("WmTestIdx" integer, "RegDate" timestamp, "TestCompliteTF" boolean, "WmPayId" varchar, "WmTestKey" varchar, "WmTestName" varchar, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT r."WmTestIdx", r."RegDate", r."TestCompliteTF", r."WmPayId", COALESCE(d."WmTestKey", '')::varchar, COALESCE(d."WmTestName", '')::varchar, r."EtcMemo"
  FROM "WiseMentor_TestResult" r LEFT JOIN "WiseMentor_TestDiv" d ON d."WmDivIdx" = r."WmDivIdx"
  WHERE r."CompanyKey" = $1 AND r."MemberIdx" = $2 ORDER BY r."RegDate" DESC
$$;

---------------------------------------------------------------------------------------------
-- Points
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Member_Point_SELECT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" varchar DEFAULT NULL,
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS TABLE("PointIdx" integer, "RegDate" timestamp, "PointDiv" varchar, "MemberPoint" integer, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT p."PointIdx", p."RegDate", p."PointDiv", p."MemberPoint", p."EtcMemo" FROM "Member_Point" p
  WHERE p."CompanyKey" = $1 AND p."MemberIdx" = NULLIF(trim($2), '')::integer
    AND ($3 IS NULL OR p."RegDate" >= $3) AND ($4 IS NULL OR p."RegDate" <= $4)
  ORDER BY p."RegDate" DESC, p."PointIdx" DESC
$$;

CREATE OR REPLACE FUNCTION "SP_Member_Point_SELECT_FOR_Modify"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "PointIdx" integer DEFAULT NULL)
RETURNS TABLE("PointIdx" integer, "RegDate" timestamp, "PointDiv" varchar, "MemberPoint" integer, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT p."PointIdx", p."RegDate", p."PointDiv", p."MemberPoint", p."EtcMemo" FROM "Member_Point" p
  WHERE p."CompanyKey" = $1 AND p."MemberIdx" = $2 AND p."PointIdx" = $3
$$;

-- PointIdx 0 adds a hand-given point ('U'), else changes it; ExecuteScalar: the point's index
CREATE OR REPLACE FUNCTION "SP_Member_Point_INSERT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "PointIdx" integer DEFAULT 0,
  "RegDate" timestamp DEFAULT NULL, "MemberPoint" integer DEFAULT 0, "EtcMemo" varchar DEFAULT '', "PointDiv" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v_idx integer := COALESCE($3, 0);
BEGIN
  IF NOT EXISTS (SELECT 1 FROM "Member" m WHERE m."MemberIdx" = $2 AND m."CompanyKey" = $1 AND NOT m."DeleteTF") THEN RETURN -2; END IF;
  IF v_idx = 0 THEN
    INSERT INTO "Member_Point" ("CompanyKey", "MemberIdx", "PointDiv", "MemberPoint", "EtcMemo", "RegDate")
    VALUES ($1, $2, COALESCE($7, 'U'), COALESCE($5, 0), COALESCE($6, ''), COALESCE($4, now())) RETURNING "Member_Point"."PointIdx" INTO v_idx;
  ELSE
    UPDATE "Member_Point" p SET "MemberPoint" = COALESCE($5, 0), "EtcMemo" = COALESCE($6, ''), "RegDate" = COALESCE($4, p."RegDate")
    WHERE p."PointIdx" = v_idx AND p."MemberIdx" = $2;
    IF NOT FOUND THEN RETURN 0; END IF;
  END IF;
  RETURN v_idx;
END $$;

CREATE OR REPLACE FUNCTION "SP_Member_Point_DELETE"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL, "PointIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (DELETE FROM "Member_Point" p WHERE p."CompanyKey" = $1 AND p."MemberIdx" = $2 AND p."PointIdx" = $3 RETURNING 1)
  SELECT count(*)::int FROM d
$$;

-- clears the member's points; ExecuteScalar: the member's index, -100 nothing to clear
CREATE OR REPLACE FUNCTION "SP_Member_Point_INSERT_FOR_Init"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (DELETE FROM "Member_Point" p WHERE p."CompanyKey" = $1 AND p."MemberIdx" = $2 RETURNING 1)
  SELECT CASE WHEN (SELECT count(*) FROM d) > 0 THEN $2 ELSE -100 END
$$;

---------------------------------------------------------------------------------------------
-- Counselling
---------------------------------------------------------------------------------------------
-- CounselIdx: one record (frmMemberCounselReg); MemberIdx: the member's records (the info tab);
-- neither: the company's records (frmCounselManager), Keyword in the member's name, title or text
CREATE OR REPLACE FUNCTION "SP_Member_Counsel_SELECT"("CompanyKey" varchar DEFAULT NULL, "CounselIdx" integer DEFAULT NULL, "MemberIdx" varchar DEFAULT NULL,
  "Keyword" varchar DEFAULT NULL)
RETURNS TABLE("CounselIdx" integer, "MemberIdx" integer, "MemberName" varchar, "CounselDiv" varchar, "StatusText" varchar, "CounselTitle" varchar,
  "RegDate" timestamp, "EtcMemo" text)
LANGUAGE sql STABLE AS $$
  SELECT c."CounselIdx", c."MemberIdx", COALESCE(m."MemberName", '')::varchar, c."CounselDiv", COALESCE(d."CounselDivText", c."CounselDiv")::varchar,
         COALESCE(NULLIF(c."CounselTitle", ''), left(c."CounselText", 50))::varchar, c."RegDate", COALESCE(NULLIF(c."EtcMemo", ''), c."CounselText")
  FROM "Member_Counsel" c
  LEFT JOIN "Member" m ON m."MemberIdx" = c."MemberIdx"
  LEFT JOIN "Member_Counsel_Div" d ON d."CounselDiv" = c."CounselDiv"
  WHERE c."CompanyKey" = $1 AND NOT c."DeleteTF"
    AND (COALESCE($2, 0) = 0 OR c."CounselIdx" = $2) AND (NULLIF(trim($3), '') IS NULL OR c."MemberIdx" = NULLIF(trim($3), '')::integer)
    AND (COALESCE($4, '') = '' OR strpos(COALESCE(m."MemberName", '') || ' ' || c."CounselTitle" || ' ' || c."EtcMemo" || ' ' || c."CounselText", $4) > 0)
  ORDER BY c."RegDate" DESC, c."CounselIdx" DESC
$$;

-- Counselidx 0 adds, else changes; ExecuteScalar: the record's index
CREATE OR REPLACE FUNCTION "SP_Member_Counsel_INSERT"("CompanyKey" varchar DEFAULT NULL, "Memberidx" integer DEFAULT NULL, "Counselidx" integer DEFAULT 0,
  "CounselTitle" varchar DEFAULT '', "RegDate" timestamp DEFAULT NULL, "EtcMemo" varchar DEFAULT '', "CounselDiv" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
DECLARE v_idx integer := COALESCE($3, 0);
BEGIN
  IF NOT EXISTS (SELECT 1 FROM "Member" m WHERE m."MemberIdx" = $2 AND m."CompanyKey" = $1 AND NOT m."DeleteTF") THEN RETURN -2; END IF;
  IF v_idx = 0 THEN
    INSERT INTO "Member_Counsel" ("CompanyKey", "MemberIdx") VALUES ($1, $2) RETURNING "Member_Counsel"."CounselIdx" INTO v_idx;
  END IF;
  UPDATE "Member_Counsel" c SET "CounselTitle" = COALESCE($4, ''), "RegDate" = COALESCE($5, now()), "EtcMemo" = COALESCE($6, ''),
    "CounselDiv" = COALESCE($7, '')
  WHERE c."CounselIdx" = v_idx AND c."MemberIdx" = $2;
  IF NOT FOUND THEN RETURN -2; END IF;
  RETURN v_idx;
END $$;

CREATE OR REPLACE FUNCTION "SP_Member_Counsel_DELETE"("CompanyKey" varchar DEFAULT NULL, "CounselIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Member_Counsel" c SET "DeleteTF" = true WHERE c."CompanyKey" = $1 AND c."CounselIdx" = $2 AND NOT c."DeleteTF" RETURNING 1)
  SELECT count(*)::int FROM u
$$;

-- frmCounselAdd: "MemberCode" is the member's index, "MemberCounselIdx" the record's
CREATE OR REPLACE FUNCTION "SP_3000_MEMBER_COUNSEL_SELECT"("MemberCode" varchar DEFAULT NULL, "MemberCounselIdx" integer DEFAULT 0,
  "AdminUserTF" boolean DEFAULT false, "UserID" varchar DEFAULT '')
RETURNS TABLE("MemberCounselIdx" integer, "MemberCode" integer, "CounselDiv" varchar, "CounselMethod" varchar, "RegDate" timestamp,
  "TeacherName" varchar, "TargetName" varchar, "TakeTime" integer, "CounselText" text, "CounselResult" text, "Important" integer,
  "ViewMode" varchar, "OnlineCommTF" boolean, "UserID" varchar, "CounselReserveTF" boolean, "CounselDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT c."CounselIdx", c."MemberIdx", COALESCE(d."CounselDivText", c."CounselDiv")::varchar, c."CounselMethod", c."RegDate", c."TeacherName",
         c."TargetName", c."TakeTime", c."CounselText", c."CounselResult", c."Important", c."ViewMode"::varchar, c."OnlineCommTF", c."UserID",
         c."CounselRevTF", c."CounselRevDate"
  FROM "Member_Counsel" c LEFT JOIN "Member_Counsel_Div" d ON d."CounselDiv" = c."CounselDiv"
  WHERE c."MemberIdx" = NULLIF(trim($1), '')::integer AND c."CounselIdx" = $2 AND NOT c."DeleteTF"
$$;

-- the member's records, newest first (the "recent" list and the reservation shown)
CREATE OR REPLACE FUNCTION "SP_3000_MEMBER_COUNSEL_SELECT_RECENT"("MemberCode" varchar DEFAULT NULL)
RETURNS TABLE("MemberCounselIdx" integer, "CounselDiv" varchar, "CounselText" text, "RegDate" timestamp, "CounselReserveTF" boolean, "CounselDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT c."CounselIdx", COALESCE(d."CounselDivText", c."CounselDiv")::varchar, c."CounselText", c."RegDate", c."CounselRevTF",
         COALESCE(c."CounselRevDate", c."RegDate")
  FROM "Member_Counsel" c LEFT JOIN "Member_Counsel_Div" d ON d."CounselDiv" = c."CounselDiv"
  WHERE c."MemberIdx" = NULLIF(trim($1), '')::integer AND NOT c."DeleteTF"
  ORDER BY c."RegDate" DESC, c."CounselIdx" DESC
$$;

-- the teachers of the member's running subjects (ChiefTeacher: the academy's chief teacher)
CREATE OR REPLACE FUNCTION "SP_3000_MEMBER_COUNSEL_SELECT_TEACHERINFO"("MemberCode" varchar DEFAULT NULL)
RETURNS TABLE("Teacher" varchar, "ChiefTeacher" varchar)
LANGUAGE sql STABLE AS $$
  SELECT t."Teacher", COALESCE((SELECT h."Teacher" FROM "Company_Teacher" h WHERE h."CompanyKey" = t."CompanyKey" AND h."ChiefTF" AND NOT h."DeleteTF"
                                ORDER BY h."TeacherIdx" LIMIT 1), '')::varchar
  FROM "Member_Subject" s JOIN "Company_Teacher" t ON t."TeacherIdx" = s."TeacherIdx"
  WHERE s."MemberIdx" = NULLIF(trim($1), '')::integer AND s."SubjectStatus" = 'A' AND NOT s."DeleteTF"
  ORDER BY s."MemberSubjectIdx" DESC
$$;

-- MemberCounselIdx 0 adds, else changes; ExecuteNonQuery > 0: saved (a row per record written)
CREATE OR REPLACE FUNCTION "SP_3000_MEMBER_COUNSEL_INSERT_UPDATE"("MemberCode" varchar DEFAULT NULL, "MemberCounselIdx" integer DEFAULT 0,
  "CounselDiv" varchar DEFAULT '', "CounselMethod" varchar DEFAULT '', "TargetName" varchar DEFAULT '', "TakeTime" integer DEFAULT 0,
  "CounselText" varchar DEFAULT '', "CounselResult" varchar DEFAULT '', "TeacherName" varchar DEFAULT '', "RegDate" timestamp DEFAULT NULL,
  "Important" integer DEFAULT 0, "OnlineCommTF" boolean DEFAULT false, "ViewMode" varchar DEFAULT 'A', "UserID" varchar DEFAULT '',
  "CounselRevTF" boolean DEFAULT false, "CounselRevDate" timestamp DEFAULT NULL, "CompanyKey" varchar DEFAULT NULL)
RETURNS SETOF integer LANGUAGE plpgsql AS $$
DECLARE v_member integer := NULLIF(trim($1), '')::integer; v_company varchar; v_idx integer := COALESCE($2, 0);
  v_div varchar := COALESCE((SELECT d."CounselDiv" FROM "Member_Counsel_Div" d WHERE d."CounselDivText" = $3 LIMIT 1), left(COALESCE($3, ''), 10));
BEGIN
  SELECT m."CompanyKey" INTO v_company FROM "Member" m WHERE m."MemberIdx" = v_member AND NOT m."DeleteTF";
  IF NOT FOUND OR ($17 IS NOT NULL AND $17 <> v_company) THEN RETURN; END IF;
  IF v_idx = 0 THEN
    INSERT INTO "Member_Counsel" ("CompanyKey", "MemberIdx", "UserID") VALUES (v_company, v_member, COALESCE($14, '')) RETURNING "Member_Counsel"."CounselIdx" INTO v_idx;
  END IF;
  UPDATE "Member_Counsel" c SET "CounselDiv" = v_div, "CounselMethod" = COALESCE($4, ''), "TargetName" = COALESCE($5, ''),
    "TakeTime" = COALESCE($6, 0), "CounselText" = COALESCE($7, ''), "CounselResult" = COALESCE($8, ''), "TeacherName" = COALESCE($9, ''),
    "RegDate" = COALESCE($10, now()), "Important" = COALESCE($11, 0), "OnlineCommTF" = COALESCE($12, false),
    "ViewMode" = COALESCE(NULLIF($13, ''), 'A'), "CounselRevTF" = COALESCE($15, false), "CounselRevDate" = CASE WHEN COALESCE($15, false) THEN $16 END,
    "CounselTitle" = CASE WHEN c."CounselTitle" = '' THEN left(COALESCE($7, ''), 50) ELSE c."CounselTitle" END
  WHERE c."CounselIdx" = v_idx AND c."MemberIdx" = v_member;
  IF FOUND THEN RETURN NEXT 1; END IF;
END $$;
