-- 24_pay.sql: payments and receivables: taking a payment (frmMemberPay), subject pay days
-- (frmMemberSubjectPay, frmMemberList's batch), modifying/deleting a payment (frmMemberPayModify,
-- FUNC_MEMBER), cash receipts (frmCashReceiptAdd, FUNC_CASHTAX), the KSNET terminal's records
-- (FUNC_KSNET, frmKsNetManager/Cancel/PrintAll) and the lists (frmMemberPayList,
-- frmMemberPaydayList, frmUncollectStatus).

-- '' or '0' from a combo's "all" entry means no filter
CREATE OR REPLACE FUNCTION pay_filter(p varchar) RETURNS integer LANGUAGE sql IMMUTABLE AS $$
  SELECT NULLIF(NULLIF(trim(COALESCE(p, '')), ''), '0')::integer $$;

-- a member who pays is enrolled (재원); what is owed shows in the receivables, not in the status
CREATE OR REPLACE FUNCTION pay_member_status(p_member integer) RETURNS void LANGUAGE sql AS $$
  UPDATE "Member" m SET "MemberStatus" = 'A' WHERE m."MemberIdx" = p_member AND m."MemberStatus" = 'N' $$;

---------------------------------------------------------------------------------------------
-- Taking a payment (frmMemberPay)
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_SUBJECT_SELECT_FOR_PAY"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS TABLE("MemberSubjectIdx" integer, "Subject" varchar, "Price" integer, "UncollectMoney" integer, "PayDateTF" boolean,
              "StartDate" timestamp, "EndDate" timestamp, "MonthlyDay" integer, "SubjectStatus" varchar, "StatusText" varchar, "ColorNumber" integer)
LANGUAGE sql STABLE AS $$
  SELECT ms."MemberSubjectIdx", COALESCE(s."Subject", '')::varchar, ms."Price", ms."UncollectMoney", ms."PayDateTF",
         ms."StartDate", ms."EndDate", ms."MonthlyDay", ms."SubjectStatus", st."StatusText", st."ColorNumber"
  FROM "Member_Subject" ms
  LEFT JOIN "Company_Subject" s ON s."SubjectIdx" = ms."SubjectIdx"
  JOIN "Member_Subject_Status" st ON st."SubjectStatus" = ms."SubjectStatus"
  WHERE ms."CompanyKey" = $1 AND ms."MemberIdx" = $2 AND NOT ms."DeleteTF"
  ORDER BY st."SortNum", ms."MemberSubjectIdx" $$;

-- One checked class item. Paying the unpaid entry (UncollectMoneyTF) lowers what is owed; paying
-- the next month moves the class to the new period and leaves what was not paid of its price owed.
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_PAY_INSERT_TEST"("CompanyKey" varchar DEFAULT NULL, "PayIdx" integer DEFAULT 0,
  "MemberIdx" integer DEFAULT NULL, "MemberSubjectIdx" integer DEFAULT 0, "PayTitle" varchar DEFAULT '', "EtcMemo" varchar DEFAULT '',
  "PayDate" timestamp DEFAULT NULL, "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL, "PayMoney" integer DEFAULT 0,
  "PayDateTF" boolean DEFAULT false, "PaymentDiv" varchar DEFAULT '', "MonthlyDay" integer DEFAULT 0,
  "UncollectMoneyTF" boolean DEFAULT false, "CashReceipt" boolean DEFAULT false, "CardName" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE v_idx integer; v_key varchar := "CompanyKey"; v_member integer := "MemberIdx"; v_ms integer := "MemberSubjectIdx";
        v_money integer := COALESCE("PayMoney", 0);
BEGIN
  IF v_money <= 0 THEN RETURN -1; END IF;
  IF NOT EXISTS (SELECT 1 FROM "Member_Subject" x WHERE x."MemberSubjectIdx" = v_ms AND x."CompanyKey" = v_key
                 AND x."MemberIdx" = v_member AND NOT x."DeleteTF") THEN RETURN -2; END IF;
  INSERT INTO "Member_Pay" ("CompanyKey", "MemberIdx", "MemberSubjectIdx", "PayTitle", "EtcMemo", "PayDate", "StartDate", "EndDate",
                            "PayMoney", "PaymentDiv", "PayDateTF", "MonthlyDay", "UncollectMoneyTF", "CashReceipt", "CardName")
  VALUES (v_key, v_member, v_ms, COALESCE("PayTitle", ''), COALESCE("EtcMemo", ''), COALESCE("PayDate", now()), "StartDate", "EndDate",
          v_money, COALESCE("PaymentDiv", ''), COALESCE("PayDateTF", false), COALESCE("MonthlyDay", 0), COALESCE("UncollectMoneyTF", false),
          CASE WHEN "CashReceipt" THEN '1' ELSE '' END, COALESCE("CardName", ''))
  RETURNING "Member_Pay"."PayIdx" INTO v_idx;
  IF "UncollectMoneyTF" THEN
    UPDATE "Member_Subject" x SET "UncollectMoney" = greatest(0, x."UncollectMoney" - v_money) WHERE x."MemberSubjectIdx" = v_ms;
  ELSE
    UPDATE "Member_Subject" x SET "EndDate" = COALESCE("EndDate", x."EndDate"), "PayDateTF" = COALESCE("PayDateTF", x."PayDateTF"),
           "MonthlyDay" = COALESCE(NULLIF("MonthlyDay", 0), x."MonthlyDay"),
           "UncollectMoney" = x."UncollectMoney" + greatest(0, x."Price" - v_money)
    WHERE x."MemberSubjectIdx" = v_ms;
  END IF;
  PERFORM pay_member_status(v_member);
  RETURN v_idx;
END $$;

-- other items (group C) and discounts (group D, negative amounts)
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_PAY_ETC_INSERT"("CompanyKey" varchar DEFAULT NULL, "PayIdx" integer DEFAULT 0,
  "PayDate" timestamp DEFAULT NULL, "PayMoney" integer DEFAULT 0, "MemberIdx" integer DEFAULT NULL, "PayTitle" varchar DEFAULT '',
  "EtcMemo" varchar DEFAULT '', "ItemDiv" varchar DEFAULT 'C', "PaymentDiv" varchar DEFAULT '', "CashReceipt" boolean DEFAULT false,
  "CardName" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  INSERT INTO "Member_Pay_Etc" ("CompanyKey", "MemberIdx", "PayTitle", "EtcMemo", "PayDate", "PayMoney", "ItemDiv", "PaymentDiv", "CashReceipt", "CardName")
  VALUES ($1, $5, COALESCE($6, ''), COALESCE($7, ''), COALESCE($3, now()), COALESCE($4, 0), COALESCE($8, 'C'), COALESCE($9, ''),
          CASE WHEN $10 THEN '1' ELSE '' END, COALESCE($11, ''))
  RETURNING "PayIdx" $$;



CREATE OR REPLACE FUNCTION "SP_Member_Subject_UPDATE_FOR_Pay"("CompanyKey" varchar DEFAULT NULL,
  "MemberIdx" integer DEFAULT NULL, "MemberSubjectIdx" integer DEFAULT NULL, "Memberidx" integer DEFAULT NULL, "MemberSubjectidx" integer DEFAULT NULL,
  "EndDate" timestamp DEFAULT NULL, "PayDateTF" boolean DEFAULT false, "MonthlyDay" integer DEFAULT 0,
  "MonthModeTF" boolean DEFAULT false, "AddMonth" integer DEFAULT 0)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE n integer;
BEGIN
  UPDATE "Member_Subject" x
  SET "EndDate" = CASE WHEN "MonthModeTF" THEN x."EndDate" + make_interval(months => COALESCE("AddMonth", 0)) ELSE COALESCE("EndDate", x."EndDate") END,
      "PayDateTF" = COALESCE("PayDateTF", x."PayDateTF"), "MonthlyDay" = COALESCE(NULLIF("MonthlyDay", 0), x."MonthlyDay")
  WHERE x."CompanyKey" = "CompanyKey" AND x."MemberIdx" = COALESCE("MemberIdx", "Memberidx")
    AND x."MemberSubjectIdx" = COALESCE("MemberSubjectIdx", "MemberSubjectidx") AND NOT x."DeleteTF";
  GET DIAGNOSTICS n = ROW_COUNT;
  RETURN n;
END $$;

---------------------------------------------------------------------------------------------
-- Modify / delete a payment (frmMemberPayModify; FUNC_MEMBER). ItemDiv "A" is a class payment
-- (Member_Pay), "C"/"D" another item or a discount (Member_Pay_Etc).
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Member_Pay_SELECT"("CompanyKey" varchar DEFAULT NULL, "PayIdx" integer DEFAULT NULL, "ItemDiv" varchar DEFAULT 'A')
RETURNS TABLE("PayIdx" integer, "MemberIdx" integer, "ItemDiv" varchar, "PayTitle" varchar, "PayDate" timestamp, "PayMoney" integer,
              "PaymentDiv" varchar, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT p."PayIdx", p."MemberIdx", 'A'::varchar, p."PayTitle", p."PayDate", p."PayMoney", p."PaymentDiv", p."EtcMemo"
  FROM "Member_Pay" p WHERE $3 = 'A' AND p."CompanyKey" = $1 AND p."PayIdx" = $2 AND NOT p."DeleteTF"
  UNION ALL
  SELECT e."PayIdx", e."MemberIdx", e."ItemDiv", e."PayTitle", e."PayDate", e."PayMoney", e."PaymentDiv", e."EtcMemo"
  FROM "Member_Pay_Etc" e WHERE $3 <> 'A' AND e."CompanyKey" = $1 AND e."PayIdx" = $2 AND NOT e."DeleteTF" $$;

-- a class payment's new amount changes what is owed on its class by the difference
CREATE OR REPLACE FUNCTION "SP_Member_Pay_UPDATE"("CompanyKey" varchar DEFAULT NULL, "PayIdx" integer DEFAULT NULL, "ItemDiv" varchar DEFAULT 'A',
  "PayTitle" varchar DEFAULT '', "PayDate" timestamp DEFAULT NULL, "PayMoney" integer DEFAULT 0, "PaymentDiv" varchar DEFAULT '',
  "EtcMemo" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE o record; n integer := 0;
BEGIN
  IF "ItemDiv" = 'A' THEN
    SELECT p.* INTO o FROM "Member_Pay" p WHERE p."CompanyKey" = "CompanyKey" AND p."PayIdx" = "PayIdx" AND NOT p."DeleteTF";
    IF NOT FOUND THEN RETURN 0; END IF;
    UPDATE "Member_Pay" p SET "PayTitle" = "PayTitle", "PayDate" = COALESCE("PayDate", p."PayDate"), "PayMoney" = "PayMoney",
           "PaymentDiv" = "PaymentDiv", "EtcMemo" = COALESCE("EtcMemo", '') WHERE p."PayIdx" = "PayIdx";
    GET DIAGNOSTICS n = ROW_COUNT;
    UPDATE "Member_Subject" x SET "UncollectMoney" = greatest(0, x."UncollectMoney" + o."PayMoney" - "PayMoney")
    WHERE x."MemberSubjectIdx" = o."MemberSubjectIdx";
    PERFORM pay_member_status(o."MemberIdx");
  ELSE
    UPDATE "Member_Pay_Etc" e SET "PayTitle" = "PayTitle", "PayDate" = COALESCE("PayDate", e."PayDate"), "PayMoney" = "PayMoney",
           "PaymentDiv" = "PaymentDiv", "EtcMemo" = COALESCE("EtcMemo", '')
    WHERE e."CompanyKey" = "CompanyKey" AND e."PayIdx" = "PayIdx" AND NOT e."DeleteTF";
    GET DIAGNOSTICS n = ROW_COUNT;
  END IF;
  RETURN n;
END $$;

-- deleting a class payment owes its amount again
CREATE OR REPLACE FUNCTION "SP_Member_Pay_DELETE"("CompanyKey" varchar DEFAULT NULL, "PayIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_variable
DECLARE o record;
BEGIN
  UPDATE "Member_Pay" p SET "DeleteTF" = true WHERE p."CompanyKey" = "CompanyKey" AND p."PayIdx" = "PayIdx" AND NOT p."DeleteTF"
  RETURNING p.* INTO o;
  IF NOT FOUND THEN RETURN 0; END IF;
  UPDATE "Member_Subject" x SET "UncollectMoney" = x."UncollectMoney" + o."PayMoney" WHERE x."MemberSubjectIdx" = o."MemberSubjectIdx";
  PERFORM pay_member_status(o."MemberIdx");
  RETURN 1;
END $$;

CREATE OR REPLACE FUNCTION "SP_Member_Pay_Etc_DELETE"("CompanyKey" varchar DEFAULT NULL, "PayIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (UPDATE "Member_Pay_Etc" e SET "DeleteTF" = true WHERE e."CompanyKey" = $1 AND e."PayIdx" = $2 AND NOT e."DeleteTF" RETURNING 1)
  SELECT count(*)::integer FROM d $$;

---------------------------------------------------------------------------------------------
-- Cash receipts (frmCashReceiptAdd, FUNC_CASHTAX)
---------------------------------------------------------------------------------------------
-- the numbers a receipt can be issued to: Div I = resident number, P = phone; Tag names whose
CREATE OR REPLACE FUNCTION "SP_MEMBER_CASHRECEIPT_INFO_SELECT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS TABLE("Div" varchar, "Tag" varchar, "IDNumber" varchar)
LANGUAGE sql STABLE AS $$
  SELECT v.d::varchar, v.t::varchar, v.n::varchar FROM "Member" m,
    LATERAL (VALUES ('I', '학생', replace(m."Jumin", '-', ''), 1), ('P', '학생', m."MobileC", 2),
                    ('P', '학부모', m."MobileP", 3), ('P', '집', m."Tel", 4)) v(d, t, n, o)
  WHERE m."CompanyKey" = $1 AND m."MemberIdx" = $2 AND v.n <> '' ORDER BY v.o $$;

CREATE OR REPLACE FUNCTION "SP_MEMBER_CASHTAX_INSERT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "WorkID" varchar DEFAULT '', "Identity" varchar DEFAULT '', "Price" integer DEFAULT 0, "AccountDate" varchar DEFAULT '',
  "AccountTime" varchar DEFAULT '', "OriginalNum" varchar DEFAULT '', "OriginalDate" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  INSERT INTO "Member_CashTax" ("CompanyKey", "MemberIdx", "WorkID", "Identity", "Price", "AccountDate", "AccountTime", "OriginalNum", "OriginalDate")
  VALUES ($1, $2, COALESCE($3, ''), $4, COALESCE($5, 0), COALESCE($6, ''), COALESCE($7, ''), COALESCE($8, ''), COALESCE($9, ''))
  RETURNING "CashTaxIdx" $$;

---------------------------------------------------------------------------------------------
-- KSNET terminal transactions (FUNC_KSNET): a row is made before each request (its Idx goes to
-- the terminal as the serial), completed with the approval, or removed when refused.
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Member_Pay_KSNET_INSERT"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT 0,
  "TranIdx" varchar DEFAULT '', "CreditCardNum" varchar DEFAULT '', "TranDiv" varchar DEFAULT '', "MonthInstall" integer DEFAULT 0,
  "Price" integer DEFAULT 0, "ResultCode" varchar DEFAULT '', "ErrorCode" varchar DEFAULT '', "CardCompanyCode" varchar DEFAULT '',
  "CardCompanyName" varchar DEFAULT '', "BuyCompanyCode" varchar DEFAULT '', "BuyCompanyName" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  INSERT INTO "Member_Pay_KSNET" ("CompanyKey", "MemberIdx", "TranIdx", "CreditCardNum", "TranDiv", "MonthInstall", "Price", "ResultCode",
                                  "ErrorCode", "CardCompanyCode", "CardCompanyName", "BuyCompanyCode", "BuyCompanyName")
  VALUES ($1, COALESCE($2, 0), COALESCE($3, ''), COALESCE($4, ''), COALESCE($5, ''), COALESCE($6, 0)::varchar, COALESCE($7, 0),
          COALESCE($8, ''), COALESCE($9, ''), COALESCE($10, ''), COALESCE($11, ''), COALESCE($12, ''), COALESCE($13, ''))
  RETURNING "Idx" $$;

CREATE OR REPLACE FUNCTION "SP_Member_PAY_KSNET_UPDATE"("Idx" varchar DEFAULT NULL, "CompanyKey" varchar DEFAULT NULL,
  "TranIdx" varchar DEFAULT '', "CreditCardNum" varchar DEFAULT '', "ResultCode" varchar DEFAULT '', "ErrorCode" varchar DEFAULT '',
  "CardCompanyCode" varchar DEFAULT '', "CardCompanyName" varchar DEFAULT '', "BuyCompanyCode" varchar DEFAULT '', "BuyCompanyName" varchar DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Member_Pay_KSNET" k SET "TranIdx" = COALESCE($3, ''), "CreditCardNum" = COALESCE($4, ''), "ResultCode" = COALESCE($5, ''),
             "ErrorCode" = COALESCE($6, ''), "CardCompanyCode" = COALESCE($7, ''), "CardCompanyName" = COALESCE($8, ''),
             "BuyCompanyCode" = COALESCE($9, ''), "BuyCompanyName" = COALESCE($10, '')
             WHERE k."Idx" = pay_filter($1) AND k."CompanyKey" = $2 AND NOT k."DeleteTF" RETURNING 1)
  SELECT count(*)::integer FROM u $$;

CREATE OR REPLACE FUNCTION "SP_Member_PAY_KSNET_DELETE"("Idx" varchar DEFAULT NULL, "CompanyKey" varchar DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (UPDATE "Member_Pay_KSNET" k SET "DeleteTF" = true WHERE k."Idx" = pay_filter($1) AND k."CompanyKey" = $2 AND NOT k."DeleteTF" RETURNING 1)
  SELECT count(*)::integer FROM d $$;

CREATE OR REPLACE FUNCTION "SP_Member_Pay_KSNET_ERROR_INSERT"("CompanyKey" varchar DEFAULT NULL, "ReqText" text DEFAULT '', "ResText" text DEFAULT '')
RETURNS integer LANGUAGE sql AS $$
  INSERT INTO "Member_Pay_KSNET_Error" ("CompanyKey", "ReqText", "ResText") VALUES (COALESCE($1, ''), COALESCE($2, ''), COALESCE($3, '')) RETURNING "Idx" $$;

-- approved transactions (as receipt lines for frmKsNetPrintAll): one by @Idx (cancel, receipts) or a period by kind (the manager's
-- NA/NC/bq/bs are the terminal's a1/b1/c1/d1)
CREATE OR REPLACE FUNCTION "SP_Member_Pay_KSNET_SELECT"("Idx" integer DEFAULT NULL, "CompanyKey" varchar DEFAULT NULL,
  "TranDiv" varchar DEFAULT '', "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS TABLE("Idx" integer, "MemberIdx" integer, "SchoolId" varchar, "MemberName" varchar, "MemberStatus" varchar, "TranIdx" varchar,
              "TranDiv" varchar, "CreditCardNum" varchar, "MonthInstall" integer, "Price" integer, "ResultCode" varchar,
              "CardCompanyCode" varchar, "CardCompanyName" varchar, "BuyCompanyCode" varchar, "BuyCompanyName" varchar, "RegDate" timestamp,
              "PriceTitle" varchar, "PricePayment" integer, "PriceDiscount" integer)
LANGUAGE sql STABLE AS $$
  SELECT k."Idx", k."MemberIdx", COALESCE(m."SchoolID", ''), COALESCE(m."MemberName", ''), COALESCE(m."MemberStatus", ''), k."TranIdx",
         k."TranDiv", k."CreditCardNum", COALESCE(NULLIF(k."MonthInstall", ''), '0')::integer, k."Price", k."ResultCode",
         k."CardCompanyCode", k."CardCompanyName", k."BuyCompanyCode", k."BuyCompanyName", k."RegDate",
         (CASE WHEN lower(k."TranDiv") IN ('a1', 'b1') THEN '신용카드 결제' ELSE '현금영수증' END)::varchar, k."Price", 0
  FROM "Member_Pay_KSNET" k LEFT JOIN "Member" m ON m."MemberIdx" = k."MemberIdx"
  WHERE k."CompanyKey" = $2 AND NOT k."DeleteTF" AND k."ResultCode" <> ''
    AND (CASE WHEN COALESCE($1, 0) <> 0 THEN k."Idx" = $1
         ELSE (COALESCE($3, '') = '' OR lower(k."TranDiv") = CASE $3 WHEN 'NA' THEN 'a1' WHEN 'NC' THEN 'b1' WHEN 'bq' THEN 'c1' WHEN 'bs' THEN 'd1' ELSE lower($3) END)
              AND ($4 IS NULL OR k."RegDate" >= $4) AND ($5 IS NULL OR k."RegDate" <= $5) END)
  ORDER BY k."RegDate" DESC, k."Idx" DESC $$;

---------------------------------------------------------------------------------------------
-- Lists
---------------------------------------------------------------------------------------------
-- payments of a period: class payments (ItemDiv A) and other items/discounts (C/D)
CREATE OR REPLACE FUNCTION "SP_Member_Pay_SELECT_FOR_PayList_Total"("CompanyKey" varchar DEFAULT NULL, "StartDate" timestamp DEFAULT NULL,
  "EndDate" timestamp DEFAULT NULL, "SubjectIdx" varchar DEFAULT '', "Keyword" varchar DEFAULT '')
RETURNS TABLE("PayIdx" integer, "ItemDiv" varchar, "PayDate" timestamp, "MemberIdx" integer, "SchoolID" varchar, "MemberName" varchar,
              "NickName" varchar, "MobileC" varchar, "MobileP" varchar, "PayTitle" varchar, "StartDate" timestamp, "EndDate" timestamp,
              "PayMoney" integer, "PaymentDivText" varchar, "EtcMemo" varchar)
LANGUAGE sql STABLE AS $$
  SELECT x.pi, x.idv::varchar, x.pd, m."MemberIdx", m."SchoolID", m."MemberName", m."NickName", m."MobileC", m."MobileP", x.pt,
         x.sd, x.ed, x.pm, COALESCE(d."PaymentDivText", '')::varchar, x.em
  FROM (SELECT p."PayIdx", 'A', p."PayDate", p."MemberIdx", p."PayTitle", COALESCE(p."StartDate", '1900-01-01'), COALESCE(p."EndDate", '1900-01-01'),
               p."PayMoney", p."PaymentDiv", p."EtcMemo", ms."SubjectIdx"
        FROM "Member_Pay" p LEFT JOIN "Member_Subject" ms ON ms."MemberSubjectIdx" = p."MemberSubjectIdx"
        WHERE p."CompanyKey" = $1 AND NOT p."DeleteTF"
        UNION ALL
        SELECT e."PayIdx", e."ItemDiv", e."PayDate", e."MemberIdx", e."PayTitle", '1900-01-01', '1900-01-01', e."PayMoney", e."PaymentDiv", e."EtcMemo", NULL
        FROM "Member_Pay_Etc" e WHERE e."CompanyKey" = $1 AND NOT e."DeleteTF") x(pi, idv, pd, mi, pt, sd, ed, pm, pdv, em, si)
  JOIN "Member" m ON m."MemberIdx" = x.mi
  LEFT JOIN "Member_Pay_Div" d ON d."PaymentDiv" = x.pdv
  WHERE ($2 IS NULL OR x.pd >= $2) AND ($3 IS NULL OR x.pd <= $3)
    AND (pay_filter($4) IS NULL OR x.si = pay_filter($4))
    AND (COALESCE($5, '') = '' OR m."MemberName" LIKE '%' || $5 || '%' OR m."SchoolID" LIKE '%' || $5 || '%' OR x.pt LIKE '%' || $5 || '%')
  ORDER BY x.pd DESC, x.pi DESC $$;

-- classes by pay day: the fixed day of the month (PayDateTF false) or the end date's day
CREATE OR REPLACE FUNCTION "SP_Member_SELECT_FOR_MemberPaydayList_List"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT '',
  "SubjectStatus" varchar DEFAULT '', "SubjectIdx" varchar DEFAULT '', "TeacherIdx" varchar DEFAULT '', "ClassRoomIdx" varchar DEFAULT '',
  "MemberGradeIdx" varchar DEFAULT '', "PayDay" varchar DEFAULT '', "Keyword" varchar DEFAULT '')
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar, "NickName" varchar,
              "MobileC" varchar, "MobileP" varchar, "MemberStatus" varchar, "ColorNumber" integer, "Subject" varchar,
              "SubjectStatusText" varchar, "SubjectColor" integer, "PayDateTF" boolean, "EndDate" timestamp, "MonthlyDay" integer,
              "Price" integer, "UncollectMoney" integer, "MotherName" varchar, "FatherName" varchar, "Teacher" varchar, "ClassRoom" varchar)
LANGUAGE sql STABLE AS $$
  SELECT m."MemberIdx", ms."MemberSubjectIdx", m."SchoolID", m."MemberName", m."NickName", m."MobileC", m."MobileP", m."MemberStatus",
         COALESCE(st."ColorNumber", -16777216), COALESCE(s."Subject", '')::varchar, ss."StatusText", ss."ColorNumber",
         ms."PayDateTF", ms."EndDate", ms."MonthlyDay", ms."Price", ms."UncollectMoney", m."MotherName", m."FatherName",
         COALESCE(t."Teacher", '')::varchar, COALESCE(c."ClassRoom", '')::varchar
  FROM "Member_Subject" ms JOIN "Member" m ON m."MemberIdx" = ms."MemberIdx"
  JOIN "Member_Subject_Status" ss ON ss."SubjectStatus" = ms."SubjectStatus"
  LEFT JOIN "Member_Status" st ON st."MemberStatus" = m."MemberStatus"
  LEFT JOIN "Company_Subject" s ON s."SubjectIdx" = ms."SubjectIdx"
  LEFT JOIN "Company_Teacher" t ON t."TeacherIdx" = ms."TeacherIdx"
  LEFT JOIN "Company_ClassRoom" c ON c."ClassRoomIdx" = ms."ClassRoomIdx"
  WHERE ms."CompanyKey" = $1 AND NOT ms."DeleteTF" AND NOT m."DeleteTF"
    AND (COALESCE($2, '') = '' OR m."MemberStatus" = $2) AND (COALESCE($3, '') IN ('', '0') OR ms."SubjectStatus" = $3)
    AND (pay_filter($4) IS NULL OR ms."SubjectIdx" = pay_filter($4)) AND (pay_filter($5) IS NULL OR ms."TeacherIdx" = pay_filter($5))
    AND (pay_filter($6) IS NULL OR ms."ClassRoomIdx" = pay_filter($6)) AND (pay_filter($7) IS NULL OR m."GradeIdx" = pay_filter($7))
    AND (pay_filter($8) IS NULL OR CASE WHEN ms."PayDateTF" THEN extract(day FROM ms."EndDate")::integer ELSE ms."MonthlyDay" END = pay_filter($8))
    AND (COALESCE($9, '') = '' OR m."MemberName" LIKE '%' || $9 || '%' OR m."SchoolID" LIKE '%' || $9 || '%')
  ORDER BY m."MemberName", ms."MemberSubjectIdx" $$;

-- what members owe, one row per class with an unpaid amount (the date range is the screen's
-- 미납 검색 tab, which this screen does not use: it is taken and not applied)
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_UNCOLLECT_SELECT_LIST"("CompanyKey" varchar DEFAULT NULL, "MemberStatus" varchar DEFAULT '',
  "Teacheridx" varchar DEFAULT '', "ClassRoomIdx" varchar DEFAULT '', "GradeIdx" varchar DEFAULT '', "Keyword" varchar DEFAULT '',
  "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS TABLE("MemberIdx" integer, "MemberSubjectIdx" integer, "SchoolID" varchar, "MemberName" varchar, "NickName" varchar,
              "MobileC" varchar, "MobileP" varchar, "GradeName" varchar, "MemberStatus" varchar, "Subject" varchar, "UnCollectMoney" integer,
              "Teacher" varchar, "ClassRoom" varchar, "PayDateTF" boolean, "EndDate" timestamp, "MonthlyDay" integer)
LANGUAGE sql STABLE AS $$
  SELECT m."MemberIdx", ms."MemberSubjectIdx", m."SchoolID", m."MemberName", m."NickName", m."MobileC", m."MobileP",
         COALESCE(g."GradeName", '')::varchar, m."MemberStatus", COALESCE(s."Subject", '')::varchar, ms."UncollectMoney",
         COALESCE(t."Teacher", '')::varchar, COALESCE(c."ClassRoom", '')::varchar, ms."PayDateTF", ms."EndDate", ms."MonthlyDay"
  FROM "Member_Subject" ms JOIN "Member" m ON m."MemberIdx" = ms."MemberIdx"
  LEFT JOIN "Company_MemberGrade" g ON g."GradeIdx" = m."GradeIdx"
  LEFT JOIN "Company_Subject" s ON s."SubjectIdx" = ms."SubjectIdx"
  LEFT JOIN "Company_Teacher" t ON t."TeacherIdx" = ms."TeacherIdx"
  LEFT JOIN "Company_ClassRoom" c ON c."ClassRoomIdx" = ms."ClassRoomIdx"
  WHERE ms."CompanyKey" = $1 AND ms."UncollectMoney" > 0 AND NOT ms."DeleteTF" AND NOT m."DeleteTF"
    AND (COALESCE($2, '') IN ('', '0') OR m."MemberStatus" = $2)
    AND (pay_filter($3) IS NULL OR ms."TeacherIdx" = pay_filter($3)) AND (pay_filter($4) IS NULL OR ms."ClassRoomIdx" = pay_filter($4))
    AND (pay_filter($5) IS NULL OR m."GradeIdx" = pay_filter($5))
    AND (COALESCE($6, '') = '' OR m."MemberName" LIKE '%' || $6 || '%' OR m."SchoolID" LIKE '%' || $6 || '%')
  ORDER BY m."MemberName", ms."MemberSubjectIdx" $$;



-- the receivables' memo and promised pay date of one member (frmUncollectMemoModify); a NULL date is "예정일 없음"
CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_UNCOLLECT_SELECT_FOR_MEMO"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL)
RETURNS TABLE("UncollectMemo" text, "PayPlanDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT m."UncollectMemo", m."PayPlanDate" FROM "Member" m WHERE m."CompanyKey" = $1 AND m."MemberIdx" = $2 $$;

CREATE OR REPLACE FUNCTION "SP_UP_MEMBER_UNCOLLECT_UPDATE_FOR_MEMO"("CompanyKey" varchar DEFAULT NULL, "MemberIdx" integer DEFAULT NULL,
  "UncollectMemo" varchar DEFAULT '', "PayPlanDate" timestamp DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Member" m SET "UncollectMemo" = COALESCE($3, ''), "PayPlanDate" = $4
             WHERE m."CompanyKey" = $1 AND m."MemberIdx" = $2 RETURNING 1)
  SELECT count(*)::integer FROM u $$;
