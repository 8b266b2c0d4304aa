-- 22_reginfo.sql: the registration-info screen (frmCfgRegInfo with ucCompanyInfo/ucUserInfo, VoIP
-- lines, KSNET, cash receipt), the automatic-SMS settings (frmCfgSms, frmCfgSmsReg, holidays), the
-- SMS charge requests and the program's service fee orders (billing stand-in: orders are recorded
-- and stay unpaid; nothing here marks one paid).





---------------------------------------------------------------------------------------------
-- Attendance configuration (frmCfgRegInfo)
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Company_Cfg_SELECT"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("CompanyKey" varchar, "CompanyMoto" varchar, "AttendNotifyAttend" varchar, "AttendNotifyLate" varchar,
              "AttendNotifyHome" varchar, "AttendNotifyEarly" varchar, "AttendNotifyBirth" varchar, "AttendNotifyPayday" varchar,
              "AbsentAlramMinite" integer, "LateAlramMinite" integer, "EarlyAlramMinite" integer, "HomeLimite" integer,
              "AttendCheckClassTF" boolean, "CompanyTitle" varchar, "CompanyName" varchar, "CompanyNumber" varchar,
              "Condition" varchar, "Item" varchar, "CompanyAddress" varchar)
LANGUAGE sql STABLE AS $$
  SELECT c."CompanyKey", g."CompanyMoto", g."AttendNotifyAttend", g."AttendNotifyLate", g."AttendNotifyHome", g."AttendNotifyEarly",
         g."AttendNotifyBirth", g."AttendNotifyPayday", g."AbsentAlramMinite", g."LateAlramMinite", g."EarlyAlramMinite", g."HomeLimite",
         g."AttendCheckClassTF", c."CompanyTitle", c."CompanyName", c."CompanyNumber", c."Condition", c."Item",
         trim(c."Address1" || ' ' || c."Address2")::varchar
  FROM "Company" c JOIN "Company_Cfg" g ON g."CompanyKey" = c."CompanyKey" WHERE c."CompanyKey" = $1;
$$;

-- ExecuteScalar: 1 saved, -1 no such company
CREATE OR REPLACE FUNCTION "SP_Company_Cfg_UPDATE"("CompanyKey" varchar DEFAULT NULL, "AbsentAlramMinite" integer DEFAULT 30,
  "LateAlramMinite" integer DEFAULT 10, "EarlyAlramMinite" integer DEFAULT 10, "HomeLimite" integer DEFAULT 60,
  "CompanyMoto" varchar DEFAULT '', "AttendNotifyAttend" varchar DEFAULT '', "AttendNotifyLate" varchar DEFAULT '',
  "AttendNotifyHome" varchar DEFAULT '', "AttendNotifyEarly" varchar DEFAULT '', "AttendNotifyBirth" varchar DEFAULT '',
  "AttendNotifyPayday" varchar DEFAULT '', "AttendCheckClassTF" boolean DEFAULT false)
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
BEGIN
  IF NOT EXISTS (SELECT 1 FROM "Company" c WHERE c."CompanyKey" = $1) THEN RETURN -1; END IF;
  INSERT INTO "Company_Cfg" AS g ("CompanyKey", "AbsentAlramMinite", "LateAlramMinite", "EarlyAlramMinite", "HomeLimite", "CompanyMoto",
         "AttendNotifyAttend", "AttendNotifyLate", "AttendNotifyHome", "AttendNotifyEarly", "AttendNotifyBirth", "AttendNotifyPayday", "AttendCheckClassTF")
  VALUES ($1, $2, $3, $4, $5, COALESCE($6, ''), COALESCE($7, ''), COALESCE($8, ''), COALESCE($9, ''), COALESCE($10, ''),
          COALESCE($11, ''), COALESCE($12, ''), COALESCE($13, false))
  ON CONFLICT ("CompanyKey") DO UPDATE SET "AbsentAlramMinite" = EXCLUDED."AbsentAlramMinite", "LateAlramMinite" = EXCLUDED."LateAlramMinite",
         "EarlyAlramMinite" = EXCLUDED."EarlyAlramMinite", "HomeLimite" = EXCLUDED."HomeLimite", "CompanyMoto" = EXCLUDED."CompanyMoto",
         "AttendNotifyAttend" = EXCLUDED."AttendNotifyAttend", "AttendNotifyLate" = EXCLUDED."AttendNotifyLate",
         "AttendNotifyHome" = EXCLUDED."AttendNotifyHome", "AttendNotifyEarly" = EXCLUDED."AttendNotifyEarly",
         "AttendNotifyBirth" = EXCLUDED."AttendNotifyBirth", "AttendNotifyPayday" = EXCLUDED."AttendNotifyPayday",
         "AttendCheckClassTF" = EXCLUDED."AttendCheckClassTF";
  RETURN 1;
END $$;


-- ExecuteNonQuery; CreditCheck is left out when no radio is chosen (kept as stored)
CREATE OR REPLACE FUNCTION "SP_Company_KSNET_INSERT_UPDATE"("CompanyKey" varchar DEFAULT NULL, "KsNetName" varchar DEFAULT '',
  "KsNetUseTF" boolean DEFAULT false, "KsNetPort" integer DEFAULT 0, "KsNetSpeed" integer DEFAULT 0, "KsNetMessage" varchar DEFAULT '',
  "CreditCheck" varchar DEFAULT NULL, "ForAcademyTF" boolean DEFAULT false, "ForCardTF" boolean DEFAULT false,
  "DongleUseTF" boolean DEFAULT false, "DonglePort" integer DEFAULT 0, "DongleSpeed" integer DEFAULT 0, "CashReceiptTypeTF" boolean DEFAULT false)
RETURNS void LANGUAGE sql AS $$
  INSERT INTO "Company_KSNET" AS k ("CompanyKey", "KsNetName", "KsNetUseTF", "KsNetPort", "KsNetSpeed", "KsNetMessage", "CreditCheck",
         "ForAcademyTF", "ForCardTF", "DongleUseTF", "DonglePort", "DongleSpeed", "CashReceiptTypeTF")
  VALUES ($1, COALESCE($2, ''), COALESCE($3, false), COALESCE($4, 0), COALESCE($5, 0), COALESCE($6, ''), COALESCE(NULLIF($7, ''), 'A'),
          COALESCE($8, false), COALESCE($9, false), COALESCE($10, false), COALESCE($11, 0), COALESCE($12, 0), COALESCE($13, false))
  ON CONFLICT ("CompanyKey") DO UPDATE SET "KsNetName" = EXCLUDED."KsNetName", "KsNetUseTF" = EXCLUDED."KsNetUseTF",
         "KsNetPort" = EXCLUDED."KsNetPort", "KsNetSpeed" = EXCLUDED."KsNetSpeed", "KsNetMessage" = EXCLUDED."KsNetMessage",
         "CreditCheck" = COALESCE(NULLIF($7, ''), k."CreditCheck"), "ForAcademyTF" = EXCLUDED."ForAcademyTF", "ForCardTF" = EXCLUDED."ForCardTF",
         "DongleUseTF" = EXCLUDED."DongleUseTF", "DonglePort" = EXCLUDED."DonglePort", "DongleSpeed" = EXCLUDED."DongleSpeed",
         "CashReceiptTypeTF" = EXCLUDED."CashReceiptTypeTF";
$$;

---------------------------------------------------------------------------------------------
-- Caller-ID / internet phone lines (PhonePwd as the code sends it, encrypted)
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Company_Cfg_Voip_SELECT_FOR_Modify"("CompanyKey" varchar DEFAULT NULL, "VoipIdx" integer DEFAULT NULL)
RETURNS TABLE("VoipIdx" integer, "ServiceProvider" varchar, "PhoneNumber" varchar, "OriginalNumber" varchar, "PhonePwd" varchar)
LANGUAGE sql STABLE AS $$
  SELECT v."VoipIdx", v."ServiceProvider", v."PhoneNumber", v."OriginalNumber", v."PhonePwd"
  FROM "Company_Cfg_Voip" v WHERE v."CompanyKey" = $1 AND v."VoipIdx" = $2;
$$;

-- VoipIdx 0 adds a line, otherwise changes it; returns the VoipIdx (-1: not the company's line)
CREATE OR REPLACE FUNCTION "SP_Company_Cfg_Voip_INSERT"("CompanyKey" varchar DEFAULT NULL, "VoipIdx" integer DEFAULT 0,
  "ServiceProvider" varchar DEFAULT '', "PhoneNumber" varchar DEFAULT '', "OriginalNumber" varchar DEFAULT NULL, "PhonePwd" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE v_idx integer := COALESCE($2, 0);
BEGIN
  IF v_idx = 0 THEN
    INSERT INTO "Company_Cfg_Voip" ("CompanyKey", "ServiceProvider", "PhoneNumber", "OriginalNumber", "PhonePwd")
    VALUES ($1, COALESCE($3, ''), COALESCE($4, ''), COALESCE(NULLIF($5, ''), $4, ''), COALESCE($6, ''))
    RETURNING "Company_Cfg_Voip"."VoipIdx" INTO v_idx;
    RETURN v_idx;
  END IF;
  UPDATE "Company_Cfg_Voip" v SET "ServiceProvider" = COALESCE($3, ''), "PhoneNumber" = COALESCE($4, ''),
         "OriginalNumber" = COALESCE(NULLIF($5, ''), $4, ''), "PhonePwd" = COALESCE($6, '')
  WHERE v."VoipIdx" = v_idx AND v."CompanyKey" = $1;
  IF NOT FOUND THEN RETURN -1; END IF;
  RETURN v_idx;
END $$;

CREATE OR REPLACE FUNCTION "SP_Company_Cfg_Voip_DELETE"("CompanyKey" varchar DEFAULT NULL, "VoipIdx" integer DEFAULT NULL)
RETURNS integer LANGUAGE sql AS $$
  WITH d AS (DELETE FROM "Company_Cfg_Voip" v WHERE v."CompanyKey" = trim($1) AND v."VoipIdx" = $2 RETURNING 1)
  SELECT CASE WHEN EXISTS (SELECT 1 FROM d) THEN 1 ELSE -1 END;
$$;

---------------------------------------------------------------------------------------------
-- Online cash receipt link (applied for; the maker validates it, so it starts not valid)
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_COMPANY_CASHRECEIPT_SELECT"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("DacomID" varchar, "CompanyTitle" varchar, "CompanyName" varchar, "CompanyTel" varchar, "BusinessNum" varchar,
              "ValidTF" boolean, "RegDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT r."DacomID", r."CompanyTitle", COALESCE(c."CompanyName", '')::varchar, r."CompanyTel", r."BusinessNum", r."ValidTF", r."RegDate"
  FROM "Company_CashReceipt" r LEFT JOIN "Company" c ON c."CompanyKey" = r."CompanyKey" WHERE r."CompanyKey" = $1;
$$;

CREATE OR REPLACE FUNCTION "SP_COMPANY_CASHRECEIPT_INSERT_UPDATE"("CompanyKey" varchar DEFAULT NULL, "DacomID" varchar DEFAULT '',
  "DacomPwd" varchar DEFAULT '', "CompanyTitle" varchar DEFAULT '', "CompanyTel" varchar DEFAULT '', "BusinessNum" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
BEGIN
  INSERT INTO "Company_CashReceipt" ("CompanyKey", "DacomID", "DacomPwd", "CompanyTitle", "CompanyTel", "BusinessNum", "ValidTF", "RegDate")
  VALUES ($1, COALESCE($2, ''), COALESCE($3, ''), COALESCE($4, ''), COALESCE($5, ''), COALESCE($6, ''), false, now())
  ON CONFLICT ("CompanyKey") DO UPDATE SET "DacomID" = EXCLUDED."DacomID", "DacomPwd" = EXCLUDED."DacomPwd",
         "CompanyTitle" = EXCLUDED."CompanyTitle", "CompanyTel" = EXCLUDED."CompanyTel", "BusinessNum" = EXCLUDED."BusinessNum",
         "ValidTF" = false, "RegDate" = now();
  UPDATE "Company" c SET "CashReceiptUseTF" = false WHERE c."CompanyKey" = $1;
  RETURN 1;
END $$;

---------------------------------------------------------------------------------------------
-- Automatic SMS settings (frmCfgSms, frmCfgSmsReg, frmAutoSmsHolidaySendConfig)
---------------------------------------------------------------------------------------------
-- UseTF '' all, '1' in use, '0' not in use
CREATE OR REPLACE FUNCTION "SP_Company_AutoSms_SELECT_FOR_List"("CompanyKey" varchar DEFAULT NULL, "UseTF" varchar DEFAULT '')
RETURNS TABLE("SmsDiv" varchar, "SmsDivText" varchar, "UseTF" boolean, "DirectSendTF" boolean, "SendTime" varchar, "Message" varchar,
              "CallBack" varchar, "ReceiverDiv" varchar, "ReceiverDivText" varchar)
LANGUAGE sql STABLE AS $$
  SELECT a."SmsDiv", d."SmsDivText", a."UseTF", a."DirectSendTF", a."SendTime", a."Message", a."CallBack", a."ReceiverDiv",
         COALESCE(r."ReceiverDivText", '')::varchar
  FROM "Company_AutoSms" a JOIN "Sms_AutoDiv" d ON d."SmsDiv" = a."SmsDiv"
  LEFT JOIN "Sms_ReceiverDiv" r ON r."ReceiverDiv" = a."ReceiverDiv"
  WHERE a."CompanyKey" = $1 AND (COALESCE(trim($2), '') = '' OR a."UseTF" = (trim($2) = '1'))
  ORDER BY d."SortNum";
$$;

CREATE OR REPLACE FUNCTION "SP_Company_AutoSms_UPDATE_UseTF"("CompanyKey" varchar DEFAULT NULL, "SmsDiv" varchar DEFAULT NULL, "UseTF" boolean DEFAULT false)
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Company_AutoSms" a SET "UseTF" = COALESCE($3, false) WHERE a."CompanyKey" = $1 AND a."SmsDiv" = $2 RETURNING 1)
  SELECT CASE WHEN EXISTS (SELECT 1 FROM u) THEN 1 ELSE -1 END;
$$;

CREATE OR REPLACE FUNCTION "SP_Company_AutoSms_SELECT_FOR_Modify"("CompanyKey" varchar DEFAULT NULL, "SmsDiv" varchar DEFAULT NULL)
RETURNS TABLE("SmsDiv" varchar, "SmsDivText" varchar, "UseTF" boolean, "DirectSendTF" boolean, "SendTime" varchar, "Message" varchar,
              "CallBack" varchar, "ReceiverDiv" varchar)
LANGUAGE sql STABLE AS $$
  SELECT "SmsDiv", "SmsDivText", "UseTF", "DirectSendTF", "SendTime", "Message", "CallBack", "ReceiverDiv"
  FROM "SP_Company_AutoSms_SELECT_FOR_List"($1, '') WHERE "SmsDiv" = $2;
$$;

-- ExecuteScalar: 1 saved, -1 no such setting
CREATE OR REPLACE FUNCTION "SP_Company_AutoSms_UPDATE"("CompanyKey" varchar DEFAULT NULL, "SmsDiv" varchar DEFAULT NULL,
  "UseTF" boolean DEFAULT false, "DirectSendTF" boolean DEFAULT true, "SendTime" varchar DEFAULT '', "Message" varchar DEFAULT '',
  "CallBack" varchar DEFAULT '', "ReceiverDiv" varchar DEFAULT '0')
RETURNS integer LANGUAGE sql AS $$
  WITH u AS (UPDATE "Company_AutoSms" a SET "UseTF" = COALESCE($3, false), "DirectSendTF" = COALESCE($4, true), "SendTime" = COALESCE($5, ''),
                    "Message" = COALESCE($6, ''), "CallBack" = COALESCE($7, ''), "ReceiverDiv" = COALESCE(NULLIF($8, ''), '0')
             WHERE a."CompanyKey" = $1 AND a."SmsDiv" = $2 RETURNING 1)
  SELECT CASE WHEN EXISTS (SELECT 1 FROM u) THEN 1 ELSE -1 END;
$$;

CREATE OR REPLACE FUNCTION "SP_UP_COMPANY_AUTOSMS_HOLIDAY_SELECT"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("SendSaturdayTF" boolean, "SendSundayTF" boolean, "SendHolidayTF" boolean)
LANGUAGE sql STABLE AS $$
  SELECT h."SendSaturdayTF", h."SendSundayTF", h."SendHolidayTF" FROM "Company_AutoSms_Holiday" h WHERE h."CompanyKey" = $1;
$$;

CREATE OR REPLACE FUNCTION "SP_UP_COMPANY_AUTOSMS_HOLIDAY_INSERT"("CompanyKey" varchar DEFAULT NULL, "SendSaturdayTF" boolean DEFAULT true,
  "SendSundayTF" boolean DEFAULT true, "SendHolidayTF" boolean DEFAULT true)
RETURNS integer LANGUAGE sql AS $$
  INSERT INTO "Company_AutoSms_Holiday" ("CompanyKey", "SendSaturdayTF", "SendSundayTF", "SendHolidayTF") VALUES ($1, $2, $3, $4)
  ON CONFLICT ("CompanyKey") DO UPDATE SET "SendSaturdayTF" = EXCLUDED."SendSaturdayTF", "SendSundayTF" = EXCLUDED."SendSundayTF",
         "SendHolidayTF" = EXCLUDED."SendHolidayTF"
  RETURNING 1;
$$;

---------------------------------------------------------------------------------------------
-- SMS money requests to the maker (billing stand-in: recorded, unpaid, uncharged)
---------------------------------------------------------------------------------------------
CREATE OR REPLACE FUNCTION "SP_Talnemex_BacnkAccount_SELECT"()
RETURNS TABLE("BankAccountIdx" integer, "BankName" varchar, "AccountNumber" varchar, "BankOnwer" varchar)
LANGUAGE sql STABLE AS $$ SELECT b."BankAccountIdx", b."BankName", b."AccountNumber", b."BankOnwer" FROM "Talnemex_BankAccount" b ORDER BY 1 $$;

-- pay methods as fnSetComboPayWay names them
CREATE OR REPLACE FUNCTION sms_charge_paymethod(p varchar) RETURNS varchar LANGUAGE sql IMMUTABLE AS $$
  SELECT (CASE p WHEN 'A' THEN '신용카드' WHEN 'B' THEN '실시간계좌' WHEN 'C' THEN '무통장입금' WHEN 'E' THEN '휴대전화' ELSE '' END)::varchar
$$;

-- PayMethodDiv '' all; PayedTF / ChargeTF -1 all, 1 yes, 0 no
CREATE OR REPLACE FUNCTION "SP_Company_SmsCharge_SELECT_FOR_List"("CompanyKey" varchar DEFAULT NULL, "StartDate" timestamp DEFAULT NULL,
  "EndDate" timestamp DEFAULT NULL, "PayMethodDiv" varchar DEFAULT '', "PayedTF" integer DEFAULT -1, "ChargeTF" integer DEFAULT -1)
RETURNS TABLE("SmsChargeIdx" integer, "RegDate" timestamp, "BuyStatus" varchar, "SellDivText" varchar, "ColorNumber" integer,
              "PriceTotal" integer, "ChargePoint" integer, "PayMethodDiv" varchar, "PayMethod" varchar, "PayedTF" boolean,
              "ChargeTF" boolean, "ChargeDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT s."SmsChargeIdx", s."RegDate", s."BuyStatus", COALESCE(b."BuyStatusText", '')::varchar, COALESCE(b."ColorNumber", -16777216),
         s."PriceTotal", s."ChargePoint", s."PayMethodDiv", sms_charge_paymethod(s."PayMethodDiv"), s."PayedTF", s."ChargeTF", s."ChargeDate"
  FROM "Company_SmsCharge" s LEFT JOIN "Buy_Status" b ON b."BuyStatus" = s."BuyStatus"
  WHERE s."CompanyKey" = $1 AND s."RegDate" >= COALESCE($2, '-infinity') AND s."RegDate" <= COALESCE($3, 'infinity')
    AND (COALESCE($4, '') = '' OR s."PayMethodDiv" = $4)
    AND (COALESCE($5, -1) < 0 OR s."PayedTF" = ($5 = 1)) AND (COALESCE($6, -1) < 0 OR s."ChargeTF" = ($6 = 1))
  ORDER BY s."RegDate" DESC, s."SmsChargeIdx" DESC;
$$;

CREATE OR REPLACE FUNCTION "SP_Company_SmsCharge_SELECT_FOR_PayList_Btn"("SmsChargeIdx" integer DEFAULT NULL)
RETURNS TABLE("SmsChargeIdx" integer, "PayMethodDiv" varchar, "PayedTF" boolean, "CreditNum" varchar, "BuyStatus" varchar)
LANGUAGE sql STABLE AS $$
  SELECT s."SmsChargeIdx", s."PayMethodDiv", s."PayedTF", s."CreditNum", s."BuyStatus" FROM "Company_SmsCharge" s WHERE s."SmsChargeIdx" = $1;
$$;

-- ExecuteScalar: the newest request still waiting for payment, or 0
CREATE OR REPLACE FUNCTION "SP_Company_SmsCharge_SELECT_FOR_Uncharge"("CompanyKey" varchar DEFAULT NULL)
RETURNS integer LANGUAGE sql STABLE AS $$
  SELECT COALESCE((SELECT max(s."SmsChargeIdx") FROM "Company_SmsCharge" s
                   WHERE s."CompanyKey" = $1 AND NOT s."PayedTF" AND NOT s."ChargeTF" AND s."BuyStatus" = 'A'), 0);
$$;

CREATE OR REPLACE FUNCTION "SP_Company_SmsCharge_SELECT_FOR_Modify"("CompanyKey" varchar DEFAULT NULL, "SmsChargeIdx" integer DEFAULT NULL)
RETURNS TABLE("SmsChargeIdx" integer, "SmsGoodsIdx" integer, "PayMethodDiv" varchar, "CreditNum" varchar, "Jumin" varchar,
              "PriceTotal" integer, "ChargePoint" integer, "BankAccountIdx" integer, "PayName" varchar, "PayedTF" boolean,
              "ChargeTF" boolean, "BuyStatus" varchar, "RegDate" timestamp)
LANGUAGE sql STABLE AS $$
  SELECT s."SmsChargeIdx", s."SmsGoodsIdx", s."PayMethodDiv", s."CreditNum", s."Jumin", s."PriceTotal", s."ChargePoint",
         s."BankAccountIdx", s."PayName", s."PayedTF", s."ChargeTF", s."BuyStatus", s."RegDate"
  FROM "Company_SmsCharge" s WHERE s."CompanyKey" = $1 AND s."SmsChargeIdx" = $2;
$$;

-- SmsChargeidx 0 records a request; otherwise changes an unpaid one. Returns its index (-1:
-- not the company's, already paid or charged). Payment and charging are the maker's.
CREATE OR REPLACE FUNCTION "SP_Company_SmsCharge_INSERT"("CompanyKey" varchar DEFAULT NULL, "SmsChargeidx" integer DEFAULT 0,
  "SmsGoodsIdx" integer DEFAULT 0, "PayMethodDiv" varchar DEFAULT '', "CreditNum" varchar DEFAULT '', "Jumin" varchar DEFAULT '',
  "PriceTotal" integer DEFAULT 0, "ChargePoint" integer DEFAULT 0, "BankAccountIdx" integer DEFAULT 0, "PayName" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE v_idx integer := COALESCE($2, 0);
BEGIN
  IF v_idx = 0 THEN
    INSERT INTO "Company_SmsCharge" ("CompanyKey", "SmsGoodsIdx", "PayMethodDiv", "CreditNum", "Jumin", "PriceTotal", "ChargePoint",
                                     "BankAccountIdx", "PayName")
    VALUES ($1, COALESCE($3, 0), COALESCE($4, ''), COALESCE($5, ''), COALESCE($6, ''), COALESCE($7, 0), COALESCE($8, 0), COALESCE($9, 0), COALESCE($10, ''))
    RETURNING "Company_SmsCharge"."SmsChargeIdx" INTO v_idx;
    RETURN v_idx;
  END IF;
  UPDATE "Company_SmsCharge" s SET "SmsGoodsIdx" = COALESCE($3, 0), "PayMethodDiv" = COALESCE($4, ''), "CreditNum" = COALESCE($5, ''),
         "Jumin" = COALESCE($6, ''), "PriceTotal" = COALESCE($7, 0), "ChargePoint" = COALESCE($8, 0), "BankAccountIdx" = COALESCE($9, 0),
         "PayName" = COALESCE($10, '')
  WHERE s."SmsChargeIdx" = v_idx AND s."CompanyKey" = $1 AND NOT s."PayedTF" AND NOT s."ChargeTF";
  IF NOT FOUND THEN RETURN -1; END IF;
  RETURN v_idx;
END $$;

---------------------------------------------------------------------------------------------
-- The program's service fee (PJ_RaldeLinDB; billing stand-in: orders stay unpaid)
---------------------------------------------------------------------------------------------
-- NewUser 1 lists the new-user plans as well
CREATE OR REPLACE FUNCTION "PJ_RaldeLinDB"."SP_UP_ADMIN_SERVICE_FEE_SELECT"("NewUser" integer DEFAULT 0)
RETURNS TABLE("ServiceIdx" integer, "ServiceName" varchar, "ServiceDay" integer, "ServiceFee" integer, "DisCount" integer,
              "ServiceFee_DisCount" integer)
LANGUAGE sql STABLE AS $$
  SELECT f."ServiceIdx", f."ServiceName", f."ServiceDay", f."ServiceFee", f."DisCount", (f."ServiceFee" * (100 - f."DisCount") / 100)::integer
  FROM "PJ_RaldeLinDB"."Admin_ServiceFee" f WHERE NOT f."NewUserTF" OR COALESCE($1, 0) = 1 ORDER BY f."ServiceIdx";
$$;

CREATE OR REPLACE FUNCTION "PJ_RaldeLinDB"."SP_UP_ADMIN_SERVICE_FEE_ORDER_INSERT"("CompanyKey" varchar DEFAULT NULL, "ServiceIdx" integer DEFAULT NULL,
  "PayMethod" varchar DEFAULT '', "Price" integer DEFAULT 0, "BankAccount" varchar DEFAULT '', "PayName" varchar DEFAULT '')
RETURNS integer LANGUAGE plpgsql AS $$
#variable_conflict use_column
DECLARE v_idx integer;
BEGIN
  IF NOT EXISTS (SELECT 1 FROM public."Company" c WHERE c."CompanyKey" = $1)
     OR NOT EXISTS (SELECT 1 FROM "PJ_RaldeLinDB"."Admin_ServiceFee" f WHERE f."ServiceIdx" = $2) THEN RETURN -1; END IF;
  INSERT INTO "PJ_RaldeLinDB"."Admin_ServiceFee_Order" ("CompanyKey", "ServiceIdx", "PayMethod", "Price", "BankAccount", "PayName")
  VALUES ($1, $2, COALESCE($3, ''), COALESCE($4, 0), COALESCE($5, ''), COALESCE($6, ''))
  RETURNING "Admin_ServiceFee_Order"."BillingIdx" INTO v_idx;
  RETURN v_idx;
END $$;

-- PayStatus 0 all, 1 waiting for payment, 2 paid; PayMethod '' all
CREATE OR REPLACE FUNCTION "PJ_RaldeLinDB"."SP_UP_ADMIN_SERVICE_FEE_ORDER_SELECT"("CompanyKey" varchar DEFAULT NULL, "PayStatus" integer DEFAULT 0,
  "PayMethod" varchar DEFAULT '', "StartDate" timestamp DEFAULT NULL, "EndDate" timestamp DEFAULT NULL)
RETURNS TABLE("BillingIdx" integer, "RegDate" timestamp, "PayDate" timestamp, "ServiceName" varchar, "Price" integer, "PayMethod" varchar,
              "PayName" varchar, "BankTitle" varchar, "CreditNum" varchar)
LANGUAGE sql STABLE AS $$
  SELECT o."BillingIdx", o."RegDate", CASE WHEN o."PayTF" THEN COALESCE(o."PayDate", o."RegDate") END, COALESCE(f."ServiceName", '')::varchar,
         o."Price", o."PayMethod", o."PayName", COALESCE(b."BankName", '')::varchar, o."CreditNum"
  FROM "PJ_RaldeLinDB"."Admin_ServiceFee_Order" o
  LEFT JOIN "PJ_RaldeLinDB"."Admin_ServiceFee" f ON f."ServiceIdx" = o."ServiceIdx"
  LEFT JOIN public."Talnemex_BankAccount" b ON b."BankAccountIdx"::varchar = o."BankAccount"
  WHERE o."CompanyKey" = $1 AND o."RegDate" >= COALESCE($4, '-infinity') AND o."RegDate" <= COALESCE($5, 'infinity')
    AND (COALESCE($2, 0) = 0 OR o."PayTF" = ($2 = 2)) AND (COALESCE($3, '') = '' OR o."PayMethod" = $3)
  ORDER BY o."RegDate" DESC, o."BillingIdx" DESC;
$$;

CREATE OR REPLACE FUNCTION "PJ_RaldeLinDB"."SP_UP_COMPANY_SELECT_FOR_BILLINGINFO"("CompanyKey" varchar DEFAULT NULL)
RETURNS TABLE("CompanyKey" varchar, "BillingDate" timestamp, "SmsPrice" numeric, "LmsPrice" numeric, "MmsPrice" numeric)
LANGUAGE sql STABLE AS $$
  SELECT c."CompanyKey", c."BillingDate", c."SmsPrice", c."LmsPrice", c."MmsPrice" FROM public."Company" c WHERE c."CompanyKey" = $1;
$$;

