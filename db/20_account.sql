-- 20_account.sql: the account jobs' procedures: registration (frmMainLoginUserRegiste with
-- ucUserAgreement/ucCompanyInfo/ucUserInfo, frmMobileAuth, frmMainMoveToUp), ID/password finding
-- (frmMainLoginFindPWD), the File menu (frmFileChangePWD, frmFileJobList, frmFileUserEnd) and the
-- super-admin login (frmMainLoginSuper). Worked out from those callers.

CREATE SEQUENCE IF NOT EXISTS company_key_seq START WITH 1;

-- ExecuteScalar: the terms text
CREATE OR REPLACE FUNCTION "SP_Ngram_Agreement_SELECT"() RETURNS text
LANGUAGE sql STABLE AS $$ SELECT "AgreementText" FROM "Ngram_Agreement" ORDER BY "AgreementIdx" DESC LIMIT 1 $$;

-- ExecuteScalar (ucCompanyInfo.lfnSave). NewRegTF: a new company in the trial status that
-- registration gives (UA, trial running from the table's default BillingDate) with its default
-- rows; returns its new key, '' when the user ID is taken. Otherwise updates the company and
-- returns its key, '-1' when there is none.
CREATE OR REPLACE FUNCTION "SP_Company_INSERT"("NewRegTF" boolean DEFAULT true, "CompanyKey" varchar DEFAULT NULL,
  "UserID" varchar DEFAULT NULL, "UserName" varchar DEFAULT NULL, "Jumin" varchar DEFAULT NULL, "CoporationTF" boolean DEFAULT false,
  "CompanyTitle" varchar DEFAULT NULL, "CompanyName" varchar DEFAULT NULL, "CompanyNumber" varchar DEFAULT NULL,
  "Zip" varchar DEFAULT NULL, "Address1" varchar DEFAULT NULL, "Address2" varchar DEFAULT NULL, "Condition" varchar DEFAULT NULL,
  "Item" varchar DEFAULT NULL, "Tel" varchar DEFAULT NULL, "Mobile" varchar DEFAULT NULL, "Fax" varchar DEFAULT NULL,
  "HomepageURL" varchar DEFAULT NULL, "Email" varchar DEFAULT NULL, "CompanyDiv" varchar DEFAULT NULL)
RETURNS varchar LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE p_key varchar := btrim(COALESCE("CompanyKey", '')); v_key varchar;
BEGIN
  IF COALESCE("NewRegTF", true) THEN
    IF EXISTS (SELECT 1 FROM "Users" u WHERE lower(u."UserID") = lower(btrim(COALESCE("UserID", '')))) THEN RETURN ''; END IF;
    v_key := 'UP' || lpad(nextval('company_key_seq')::text, 8, '0');
    INSERT INTO "Company" ("CompanyKey", "CompanyStatus", "CompanyDiv", "CoporationTF", "CompanyTitle", "CompanyName", "CompanyNumber",
                           "Zip", "Address1", "Address2", "Condition", "Item", "Tel", "Mobile", "Fax", "HomepageURL", "Email")
    VALUES (v_key, 'UA', COALESCE("CompanyDiv", ''), COALESCE("CoporationTF", false), COALESCE("CompanyTitle", ''),
            COALESCE(NULLIF("CompanyName", ''), btrim(COALESCE("UserName", ''))), COALESCE("CompanyNumber", ''),
            COALESCE("Zip", ''), COALESCE("Address1", ''), COALESCE("Address2", ''), COALESCE("Condition", ''), COALESCE("Item", ''),
            COALESCE("Tel", ''), COALESCE("Mobile", ''), COALESCE("Fax", ''), COALESCE("HomepageURL", ''), COALESCE("Email", ''));
    PERFORM company_init_defaults(v_key);
    RETURN v_key;
  END IF;
  UPDATE "Company" c SET "CompanyDiv" = COALESCE("CompanyDiv", c."CompanyDiv"), "CoporationTF" = COALESCE("CoporationTF", c."CoporationTF"),
         "CompanyTitle" = COALESCE("CompanyTitle", c."CompanyTitle"), "CompanyName" = COALESCE("CompanyName", c."CompanyName"),
         "CompanyNumber" = COALESCE("CompanyNumber", c."CompanyNumber"), "Zip" = COALESCE("Zip", c."Zip"),
         "Address1" = COALESCE("Address1", c."Address1"), "Address2" = COALESCE("Address2", c."Address2"),
         "Condition" = COALESCE("Condition", c."Condition"), "Item" = COALESCE("Item", c."Item"), "Tel" = COALESCE("Tel", c."Tel"),
         "Mobile" = COALESCE(NULLIF("Mobile", ''), c."Mobile"), "Fax" = COALESCE("Fax", c."Fax"),
         "HomepageURL" = COALESCE("HomepageURL", c."HomepageURL"), "Email" = COALESCE(NULLIF("Email", ''), c."Email")
  WHERE c."CompanyKey" = p_key;
  IF NOT FOUND THEN RETURN '-1'; END IF;
  RETURN p_key;
END $$;

CREATE OR REPLACE FUNCTION "SP_Company_SELECT_FOR_Modify"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("CompanyKey" varchar, "CompanyStatus" varchar, "CompanyDiv" varchar, "CoporationTF" boolean, "CompanyTitle" varchar,
              "CompanyName" varchar, "CompanyNumber" varchar, "Zip" varchar, "Address1" varchar, "Address2" varchar,
              "Condition" varchar, "Item" varchar, "Tel" varchar, "Mobile" varchar, "Fax" varchar, "HomepageURL" varchar, "Email" varchar)
LANGUAGE sql STABLE AS $$
  SELECT c."CompanyKey", c."CompanyStatus", c."CompanyDiv", c."CoporationTF", c."CompanyTitle", c."CompanyName", c."CompanyNumber",
         c."Zip", c."Address1", c."Address2", c."Condition", c."Item", c."Tel", c."Mobile", c."Fax", c."HomepageURL", c."Email"
  FROM "Company" c WHERE c."CompanyKey" = btrim($1);
$$;

-- ExecuteScalar (ucUserInfo.lfnSave): UserIdx 0 adds the company's user (the new UserIdx),
-- -1 when the ID is taken, -2 when the company is unknown; UserIdx > 0 changes the user's
-- details (not the password: SP_User_UPDATE_For_PWD does that) and returns UserIdx, 0 if none.
CREATE OR REPLACE FUNCTION "SP_User_INSERT"("CompanyKey" varchar DEFAULT NULL, "UserIdx" integer DEFAULT 0,
  "UserName" varchar DEFAULT NULL, "UserID" varchar DEFAULT NULL, "UserPWD" varchar DEFAULT NULL, "Mobile" varchar DEFAULT NULL,
  "Email" varchar DEFAULT NULL, "Jumin" varchar DEFAULT NULL, "PassAnswer" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE p_key varchar := btrim(COALESCE("CompanyKey", '')); p_id varchar := btrim(COALESCE("UserID", '')); v_idx integer;
BEGIN
  IF COALESCE("UserIdx", 0) > 0 THEN
    UPDATE "Users" u SET "UserName" = COALESCE(NULLIF("UserName", ''), u."UserName"), "Mobile" = COALESCE("Mobile", u."Mobile"),
           "Email" = COALESCE("Email", u."Email"), "Jumin" = COALESCE(NULLIF("Jumin", ''), u."Jumin"),
           "PassAnswer" = COALESCE("PassAnswer", u."PassAnswer"),
           "UserPWD" = CASE WHEN "PassAnswer" IS NULL THEN u."UserPWD" ELSE COALESCE("UserPWD", u."UserPWD") END
    WHERE u."UserIdx" = "UserIdx" AND (p_key = '' OR u."CompanyKey" = p_key);
    RETURN CASE WHEN FOUND THEN "UserIdx" ELSE 0 END;
  END IF;
  IF NOT EXISTS (SELECT 1 FROM "Company" c WHERE c."CompanyKey" = p_key) THEN RETURN -2; END IF;
  IF p_id = '' OR EXISTS (SELECT 1 FROM "Users" u WHERE lower(u."UserID") = lower(p_id)) THEN RETURN -1; END IF;
  INSERT INTO "Users" ("CompanyKey", "UserID", "UserPWD", "UserName", "Mobile", "Email", "Jumin", "PassAnswer", "IsAdminTF")
  VALUES (p_key, p_id, COALESCE("UserPWD", ''), COALESCE("UserName", ''), COALESCE("Mobile", ''), COALESCE("Email", ''),
          COALESCE("Jumin", ''), COALESCE("PassAnswer", ''), true)
  RETURNING "Users"."UserIdx" INTO v_idx;
  RETURN v_idx;
END $$;

-- ExecuteScalar: 1 the ID is free, 0 it is taken
CREATE OR REPLACE FUNCTION "SP_User_SELECT_FOR_IdDuplicateCheck"("UserId" varchar DEFAULT NULL) RETURNS integer
LANGUAGE sql STABLE AS $$
  SELECT CASE WHEN btrim(COALESCE($1, '')) = '' OR EXISTS (SELECT 1 FROM "Users" u WHERE lower(u."UserID") = lower(btrim($1))) THEN 0 ELSE 1 END
$$;

CREATE OR REPLACE FUNCTION "SP_User_SELECT_FOR_Modify"("UserIdx" integer DEFAULT NULL)
RETURNS TABLE("UserIdx" integer, "CompanyKey" varchar, "UserID" varchar, "UserPWD" varchar, "UserName" varchar, "Mobile" varchar,
              "Email" varchar, "Jumin" varchar, "PasswordQuestionIdx" integer, "PassAnswer" varchar, "PWHint" varchar)
LANGUAGE sql STABLE AS $$
  SELECT u."UserIdx", u."CompanyKey", u."UserID", u."UserPWD", u."UserName", u."Mobile", u."Email", u."Jumin",
         u."PasswordQuestionIdx", u."PassAnswer", u."PWHint"
  FROM "Users" u WHERE u."UserIdx" = $1;
$$;

-- frmMainMoveToUp: a user of an old-version company (status A/B/C) found by ID, password, name;
-- "CompanyName" is the academy's name as the form shows it
CREATE OR REPLACE FUNCTION "SP_UP_USER_SELECT_FOR_MOVETOUP"("UserID" varchar DEFAULT NULL, "UserPWD" varchar DEFAULT NULL,
  "UserName" varchar DEFAULT NULL)
RETURNS TABLE("CompanyKey" varchar, "CompanyName" varchar, "Mobile" varchar, "UserIdx" integer)
LANGUAGE sql STABLE AS $$
  SELECT c."CompanyKey", c."CompanyTitle", u."Mobile", u."UserIdx"
  FROM "Users" u JOIN "Company" c ON c."CompanyKey" = u."CompanyKey"
  WHERE lower(u."UserID") = lower($1) AND upper(u."UserPWD") = upper($2) AND u."UserName" = $3
    AND NOT u."EndTF" AND c."CompanyStatus" IN ('A', 'B', 'C');
$$;

-- ExecuteScalar: moves an old-version company to this program in the trial status that
-- registration gives (1), 0 when it is not an old-version company
CREATE OR REPLACE FUNCTION "SP_UP_USER_UPDATE_FOR_MOVETOUP"("CompanyKey" varchar DEFAULT NULL) RETURNS integer
LANGUAGE plpgsql AS $$
BEGIN
  UPDATE "Company" c SET "CompanyStatus" = 'UA', "BillingDate" = date_trunc('day', now()) + interval '30 days'
  WHERE c."CompanyKey" = $1 AND c."CompanyStatus" IN ('A', 'B', 'C');
  IF NOT FOUND THEN RETURN 0; END IF;
  PERFORM company_init_defaults($1);
  RETURN 1;
END $$;

-- frmMainLoginFindPWD: the users of that name and resident number (digits compared)
CREATE OR REPLACE FUNCTION "SP_User_SELECT_FOR_IdFind"("UserName" varchar DEFAULT NULL, "Jumin" varchar DEFAULT NULL,
  "VerUp" boolean DEFAULT true)
RETURNS TABLE("UserIdx" integer, "UserID" varchar, "UserName" varchar, "PasswordQuestionIdx" integer, "PassAnswer" varchar, "Mobile" varchar)
LANGUAGE sql STABLE AS $$
  SELECT u."UserIdx", u."UserID", u."UserName", u."PasswordQuestionIdx", u."PassAnswer", u."Mobile"
  FROM "Users" u
  WHERE u."UserName" = $1 AND regexp_replace(u."Jumin", '\D', '', 'g') = regexp_replace(COALESCE($2, ''), '\D', '', 'g')
    AND u."Jumin" <> '' AND NOT u."EndTF"
  ORDER BY u."UserIdx";
$$;

-- Two callers. frmFileChangePWD (ExecuteNonQuery > 0): OldUserPWD is the stored password; one
-- row when changed, none when the old password does not match. frmMainLoginFindPWD
-- (ExecuteScalar, OldUserPWD ''): the user must match ID, name, resident number and the answer
-- (the stored answer, or the first three characters of a masked hint "abc*****"); 1 when the
-- new password is set, -4 when the details do not match.
CREATE OR REPLACE FUNCTION "SP_User_UPDATE_For_PWD"("UserIdx" integer DEFAULT NULL, "UserID" varchar DEFAULT NULL,
  "OldUserPWD" varchar DEFAULT NULL, "UserPWD" varchar DEFAULT NULL, "PasswordQuestionIdx" integer DEFAULT NULL,
  "PassAnswer" varchar DEFAULT NULL, "UserName" varchar DEFAULT NULL, "Jumin" varchar DEFAULT NULL, "IsAdminTF" boolean DEFAULT NULL,
  "PWHint" varchar DEFAULT NULL)
RETURNS SETOF integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE p_idx integer := "UserIdx"; p_answer varchar := COALESCE("PassAnswer", '');
BEGIN
  IF COALESCE("OldUserPWD", '') <> '' THEN
    RETURN QUERY UPDATE "Users" u SET "UserPWD" = "UserPWD", "PWHint" = COALESCE("PWHint", u."PWHint")
      WHERE u."UserIdx" = p_idx AND lower(u."UserID") = lower("UserID") AND upper(u."UserPWD") = upper("OldUserPWD")
      RETURNING 1;
    RETURN;
  END IF;
  UPDATE "Users" u SET "UserPWD" = "UserPWD"
  WHERE u."UserIdx" = p_idx AND lower(u."UserID") = lower("UserID") AND u."UserName" = "UserName" AND u."Jumin" <> ''
    AND regexp_replace(u."Jumin", '\D', '', 'g') = regexp_replace(COALESCE("Jumin", ''), '\D', '', 'g')
    AND p_answer <> '' AND (lower(u."PassAnswer") = lower(p_answer)
         OR (u."PassAnswer" LIKE '___*****' AND left(u."PassAnswer", 3) = left(p_answer, 3)));
  RETURN NEXT CASE WHEN FOUND THEN 1 ELSE -4 END;
END $$;

-- frmFileJobList: the user's job log in the period; JobLogDiv '' all kinds; Keyword in any text
CREATE OR REPLACE FUNCTION "SP_User_JobLog_SELECT"("CompanyKey" varchar DEFAULT NULL, "UserIdx" integer DEFAULT NULL,
  "JobLogDiv" varchar DEFAULT NULL, "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL, "Keyword" varchar DEFAULT NULL)
RETURNS TABLE("JobLogIdx" integer, "Regdate" timestamp, "MeText" varchar, "JobLogDiv" char(1), "JobLogText" varchar,
              "ColorNumber" integer, "JobMemo" varchar, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT j."JobLogIdx", j."Regdate", j."MeText", j."JobLogDiv", COALESCE(d."JobLogText", '')::varchar, COALESCE(d."ColorNumber", -16777216),
         j."JobMemo", j."EtcMemo"
  FROM "User_JobLog" j LEFT JOIN "User_JobLogDiv" d ON d."JobLogDiv" = j."JobLogDiv"
  WHERE j."CompanyKey" = $1 AND (COALESCE($2, 0) = 0 OR j."UserIdx" = $2)
    AND (COALESCE($3, '') = '' OR j."JobLogDiv" = $3)
    AND ($4 IS NULL OR j."Regdate" >= $4) AND ($5 IS NULL OR j."Regdate" <= $5)
    AND (COALESCE($6, '') = '' OR j."MeText" ILIKE '%' || $6 || '%' OR j."JobMemo" ILIKE '%' || $6 || '%' OR j."EtcMemo" ILIKE '%' || $6 || '%')
  ORDER BY j."Regdate" DESC, j."JobLogIdx" DESC;
$$;

-- ExecuteScalar (frmFileUserEnd): ends the company's use (status UC, ended) when the user's
-- name, ID and password match (1), -100 when they do not
CREATE OR REPLACE FUNCTION "SP_Company_UPDATE_For_End"("CompanyKey" varchar DEFAULT NULL, "UserIdx" integer DEFAULT NULL,
  "UserName" varchar DEFAULT NULL, "UserId" varchar DEFAULT NULL, "UserPwd" varchar DEFAULT NULL, "EndMemo" varchar DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
BEGIN
  IF NOT EXISTS (SELECT 1 FROM "Users" u WHERE u."UserIdx" = $2 AND u."CompanyKey" = $1 AND u."UserName" = $3
                 AND lower(u."UserID") = lower($4) AND upper(u."UserPWD") = upper($5)) THEN
    RETURN -100;
  END IF;
  UPDATE "Company" c SET "CompanyStatus" = 'UC', "EndTF" = true, "EndDate" = now(), "EndMemo" = COALESCE($6, '')
  WHERE c."CompanyKey" = $1;
  RETURN 1;
END $$;

-- frmMainLoginSuper: the companies' administrators, only for the password of a developer
-- (the maker's) account; CompanyStatus/CompanyDiv '' all; Keyword in key, names, ID or phone
CREATE OR REPLACE FUNCTION "SP_Company_SELECT_FOR_SuperUserLogin"("UserPWD" varchar DEFAULT NULL, "CompanyStatus" varchar DEFAULT NULL,
  "CompanyDiv" varchar DEFAULT NULL, "Keyword" varchar DEFAULT NULL, "VerUP" boolean DEFAULT true)
RETURNS TABLE("CompanyKey" varchar, "UserIdx" integer, "UserID" varchar, "UserName" varchar, "CompanyTitle" varchar,
              "CompanyStatus" varchar, "CompanyStatusText" varchar, "ColorNumber" integer, "Tel" varchar, "Mobile" varchar)
LANGUAGE sql STABLE AS $$
  SELECT c."CompanyKey", u."UserIdx", u."UserID", u."UserName", c."CompanyTitle", c."CompanyStatus", s."CompanyStatusText",
         s."ColorNumber", c."Tel", u."Mobile"
  FROM "Company" c JOIN "Users" u ON u."CompanyKey" = c."CompanyKey" AND u."IsAdminTF" AND NOT u."EndTF"
  JOIN "Company_Status" s ON s."CompanyStatus" = c."CompanyStatus"
  WHERE EXISTS (SELECT 1 FROM "Users" d WHERE d."DeveloperTF" AND NOT d."EndTF" AND upper(d."UserPWD") = upper(COALESCE($1, '')))
    AND (COALESCE($2, '') = '' OR c."CompanyStatus" = $2) AND (COALESCE($3, '') = '' OR c."CompanyDiv" = $3)
    AND (COALESCE($4, '') = '' OR c."CompanyKey" ILIKE '%' || $4 || '%' OR c."CompanyTitle" ILIKE '%' || $4 || '%'
         OR u."UserName" ILIKE '%' || $4 || '%' OR u."UserID" ILIKE '%' || $4 || '%' OR c."Tel" LIKE '%' || $4 || '%')
  ORDER BY c."RegDate" DESC, u."UserIdx";
$$;

