-- 00_schema.sql: the schemas and tables of the program's database (PostgreSQL 15).
-- Worked out from the stored-procedure calls in src/*.vb: columns carry the quoted mixed-case
-- names that the code passes as parameters and reads back, so the procedures in db/1x..2x can
-- RETURN QUERY SELECT with little aliasing. Code tables (divisions, statuses) are filled by
-- 01_seed.sql. Every company-owned row carries "CompanyKey".

-- Korean text: the database must be UTF8.
DO $$ BEGIN
  IF current_setting('server_encoding') <> 'UTF8' THEN RAISE EXCEPTION 'database encoding must be UTF8 (initdb -E UTF8)'; END IF;
END $$;

CREATE SCHEMA IF NOT EXISTS "Velsaza";
CREATE SCHEMA IF NOT EXISTS "PJ_RaldeLinDB";
CREATE SCHEMA IF NOT EXISTS "PJ_TalnemexServerDB";

---------------------------------------------------------------------------------------------
-- Code tables
---------------------------------------------------------------------------------------------
CREATE TABLE "Company_Status" ("CompanyStatus" varchar(2) PRIMARY KEY, "CompanyStatusText" varchar(50) NOT NULL, "ColorNumber" integer NOT NULL DEFAULT -16777216);
CREATE TABLE "Company_Div" ("CompanyDiv" varchar(10) PRIMARY KEY, "CompanyDivText" varchar(50) NOT NULL, "SortNum" integer NOT NULL DEFAULT 0);
CREATE TABLE "Default_SchoolDiv" ("SchoolDiv" varchar(2) PRIMARY KEY, "SchoolDivText" varchar(50) NOT NULL, "SortNum" integer NOT NULL DEFAULT 0);
CREATE TABLE "Default_PasswordQuestion" ("PasswordQuestionIdx" integer PRIMARY KEY, "PasswordQuestion" varchar(200) NOT NULL);
CREATE TABLE "Member_Status" ("MemberStatus" varchar(10) PRIMARY KEY, "StatusText" varchar(50) NOT NULL, "ColorNumber" integer NOT NULL DEFAULT -16777216, "SortNum" integer NOT NULL DEFAULT 0);
CREATE TABLE "Member_Subject_Status" ("SubjectStatus" varchar(2) PRIMARY KEY, "StatusText" varchar(50) NOT NULL, "ColorNumber" integer NOT NULL DEFAULT -16777216, "SortNum" integer NOT NULL DEFAULT 0);
CREATE TABLE "Member_Attend_Div" ("AttendDiv" varchar(2) PRIMARY KEY, "StatusText" varchar(50) NOT NULL, "ColorNumber" integer NOT NULL DEFAULT -16777216, "SortNum" integer NOT NULL DEFAULT 0);
CREATE TABLE "Member_Attend_Way" ("AttendWay" varchar(2) PRIMARY KEY, "WayText" varchar(50) NOT NULL, "WayColor" integer NOT NULL DEFAULT -16777216);
CREATE TABLE "Member_Pay_Div" ("PaymentDiv" varchar(2) PRIMARY KEY, "PaymentDivText" varchar(50) NOT NULL, "SortNum" integer NOT NULL DEFAULT 0);
CREATE TABLE "Member_Pay_ItemDiv" ("ItemDiv" varchar(2) PRIMARY KEY, "ItemDivText" varchar(50) NOT NULL);
CREATE TABLE "Member_Phone_Div" ("PhoneDiv" varchar(2) PRIMARY KEY, "PhoneDivText" varchar(50) NOT NULL);
CREATE TABLE "Member_Counsel_Div" ("CounselDiv" varchar(10) PRIMARY KEY, "CounselDivText" varchar(50) NOT NULL, "SortNum" integer NOT NULL DEFAULT 0);
CREATE TABLE "Member_Counsel_Status" ("CounselStatus" varchar(2) PRIMARY KEY, "StatusText" varchar(50) NOT NULL);
CREATE TABLE "Company_PointDiv" ("PointDiv" varchar(2) PRIMARY KEY, "PointDivText" varchar(50) NOT NULL, "DefaultPoint" integer NOT NULL DEFAULT 0);
CREATE TABLE "User_JobLogDiv" ("JobLogDiv" char(1) PRIMARY KEY, "JobLogText" varchar(50) NOT NULL, "ColorNumber" integer NOT NULL DEFAULT -16777216);
CREATE TABLE "Sms_ResultCode" ("TR_RSLTSTAT" varchar(4) PRIMARY KEY, "result_name" varchar(100) NOT NULL, "ColorNumber" integer NOT NULL DEFAULT -16777216);
CREATE TABLE "Sms_AutoDiv" ("SmsDiv" varchar(2) PRIMARY KEY, "SmsDivText" varchar(50) NOT NULL, "DefaultMessage" varchar(200) NOT NULL DEFAULT '',
  "DirectSendTF" boolean NOT NULL DEFAULT true, "SendTime" varchar(5) NOT NULL DEFAULT '', "ReceiverDiv" varchar(2) NOT NULL DEFAULT '0', "SortNum" integer NOT NULL DEFAULT 0);
CREATE TABLE "Sms_ReceiverDiv" ("ReceiverDiv" varchar(2) PRIMARY KEY, "ReceiverDivText" varchar(50) NOT NULL);
CREATE TABLE "Buy_PayMethodDiv" ("PayMethodDiv" varchar(2) PRIMARY KEY, "PayMethod" varchar(50) NOT NULL);
CREATE TABLE "Buy_Status" ("BuyStatus" varchar(2) PRIMARY KEY, "BuyStatusText" varchar(50) NOT NULL, "ColorNumber" integer NOT NULL DEFAULT -16777216);
CREATE TABLE "Ngram_Agreement" ("AgreementIdx" integer PRIMARY KEY, "AgreementText" text NOT NULL);
CREATE TABLE "Talnemex_BankAccount" ("BankAccountIdx" integer PRIMARY KEY, "BankName" varchar(50) NOT NULL, "AccountNumber" varchar(50) NOT NULL, "BankOnwer" varchar(50) NOT NULL);
CREATE TABLE "Velsaza"."KSNET_Card_Define" ("CardCode" varchar(4) PRIMARY KEY, "CompanyName" varchar(50) NOT NULL);
CREATE TABLE "Velsaza"."KSNET_Response_Define" ("ResCode" varchar(4) PRIMARY KEY, "ResText" varchar(200) NOT NULL);

---------------------------------------------------------------------------------------------
-- Companies (academies), their users and logs
---------------------------------------------------------------------------------------------
CREATE TABLE "Company" (
  "CompanyKey" varchar(20) PRIMARY KEY,
  "CompanyStatus" varchar(2) NOT NULL DEFAULT 'UA' REFERENCES "Company_Status",
  "CompanyDiv" varchar(10) NOT NULL DEFAULT '',
  "CoporationTF" boolean NOT NULL DEFAULT false,
  "CompanyTitle" varchar(100) NOT NULL DEFAULT '',   -- academy name
  "CompanyName" varchar(100) NOT NULL DEFAULT '',    -- representative
  "CompanyNumber" varchar(20) NOT NULL DEFAULT '',   -- business number
  "Zip" varchar(10) NOT NULL DEFAULT '', "Address1" varchar(200) NOT NULL DEFAULT '', "Address2" varchar(200) NOT NULL DEFAULT '',
  "Condition" varchar(100) NOT NULL DEFAULT '', "Item" varchar(100) NOT NULL DEFAULT '',
  "Tel" varchar(20) NOT NULL DEFAULT '', "Mobile" varchar(20) NOT NULL DEFAULT '', "Fax" varchar(20) NOT NULL DEFAULT '',
  "HomepageURL" varchar(200) NOT NULL DEFAULT '', "Email" varchar(100) NOT NULL DEFAULT '',
  "IDcount" integer NOT NULL DEFAULT 3,                -- user IDs the company may register
  "CashReceiptUseTF" boolean NOT NULL DEFAULT false,
  "BillingDate" timestamp NOT NULL DEFAULT (date_trunc('day', now()) + interval '30 days'),  -- paid/trial service runs until
  "SmsPrice" numeric(10,2) NOT NULL DEFAULT 20, "LmsPrice" numeric(10,2) NOT NULL DEFAULT 50, "MmsPrice" numeric(10,2) NOT NULL DEFAULT 200,
  "EndTF" boolean NOT NULL DEFAULT false, "EndDate" timestamp, "EndMemo" varchar(1000) NOT NULL DEFAULT '',
  "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Users" (
  "UserIdx" integer GENERATED BY DEFAULT AS IDENTITY (START WITH 100) PRIMARY KEY CHECK ("UserIdx" > 1),  -- no user gets UserIdx 1
  "CompanyKey" varchar(20) NOT NULL REFERENCES "Company",
  "UserID" varchar(50) NOT NULL,
  "UserPWD" varchar(100) NOT NULL,            -- as the code sends it: DF.fnReturnMD5(password)
  "UserName" varchar(50) NOT NULL DEFAULT '',
  "Mobile" varchar(20) NOT NULL DEFAULT '', "Email" varchar(100) NOT NULL DEFAULT '', "Jumin" varchar(20) NOT NULL DEFAULT '',
  "PasswordQuestionIdx" integer NOT NULL DEFAULT 0, "PassAnswer" varchar(100) NOT NULL DEFAULT '', "PWHint" varchar(100) NOT NULL DEFAULT '',
  "IsAdminTF" boolean NOT NULL DEFAULT true,   -- the company's own administrator (false: a teacher's login ID)
  "DeveloperTF" boolean NOT NULL DEFAULT false,
  "TeacherIdx" integer,                        -- teacher login IDs (SP_COMPANY_TEACHER_LOGIN_ID_*) are users with a teacher
  "EndTF" boolean NOT NULL DEFAULT false,
  "RegDate" timestamp NOT NULL DEFAULT now());
CREATE UNIQUE INDEX "Users_UserID" ON "Users" (lower("UserID"));

CREATE TABLE "User_LoginLog" (
  "LoginLogIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL DEFAULT '', "UserIdx" integer NOT NULL DEFAULT 0,
  "ComputerIP" varchar(50) NOT NULL DEFAULT '', "ComputerDomain" varchar(100) NOT NULL DEFAULT '', "OSVersion" varchar(200) NOT NULL DEFAULT '',
  "ProgramVersion" varchar(50) NOT NULL DEFAULT '', "CPUType" varchar(200) NOT NULL DEFAULT '', "MemoryType" varchar(50) NOT NULL DEFAULT '',
  "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "User_JobLog" (
  "JobLogIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL DEFAULT '', "UserIdx" integer NOT NULL DEFAULT 0,
  "MeText" varchar(200) NOT NULL DEFAULT '', "JobLogDiv" char(1) NOT NULL DEFAULT '0',
  "JobMemo" varchar(1000) NOT NULL DEFAULT '', "EtcMemo" varchar(1000) NOT NULL DEFAULT '',
  "Regdate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_Cfg" (
  "CompanyKey" varchar(20) PRIMARY KEY REFERENCES "Company",
  "AbsentAlramMinite" integer NOT NULL DEFAULT 30, "LateAlramMinite" integer NOT NULL DEFAULT 10,
  "EarlyAlramMinite" integer NOT NULL DEFAULT 10, "HomeLimite" integer NOT NULL DEFAULT 60,
  "CompanyMoto" varchar(200) NOT NULL DEFAULT '',
  "AttendNotifyAttend" varchar(200) NOT NULL DEFAULT '', "AttendNotifyLate" varchar(200) NOT NULL DEFAULT '',
  "AttendNotifyHome" varchar(200) NOT NULL DEFAULT '', "AttendNotifyEarly" varchar(200) NOT NULL DEFAULT '',
  "AttendNotifyBirth" varchar(200) NOT NULL DEFAULT '', "AttendNotifyPayday" varchar(200) NOT NULL DEFAULT '',
  "AttendCheckClassTF" boolean NOT NULL DEFAULT false);

CREATE TABLE "Company_Cfg_Voip" (
  "VoipIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL,
  "ServiceProvider" varchar(10) NOT NULL DEFAULT '',  -- 'SS', 'LG', ...
  "PhoneNumber" varchar(20) NOT NULL DEFAULT '', "OriginalNumber" varchar(20) NOT NULL DEFAULT '',
  "PhonePwd" varchar(200) NOT NULL DEFAULT '',        -- as the code sends it (encrypted by DF.fnReturnEncrypt)
  "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_KSNET" (
  "CompanyKey" varchar(20) PRIMARY KEY,
  "KsNetName" varchar(50) NOT NULL DEFAULT '', "KsNetUseTF" boolean NOT NULL DEFAULT false,
  "KsNetPort" integer NOT NULL DEFAULT 0, "KsNetSpeed" integer NOT NULL DEFAULT 0,
  "KsNetMessage" varchar(200) NOT NULL DEFAULT '', "CreditCheck" char(1) NOT NULL DEFAULT 'A',
  "ForAcademyTF" boolean NOT NULL DEFAULT false, "ForCardTF" boolean NOT NULL DEFAULT false,
  "DongleUseTF" boolean NOT NULL DEFAULT false, "DonglePort" integer NOT NULL DEFAULT 0, "DongleSpeed" integer NOT NULL DEFAULT 0,
  "CashReceiptTypeTF" boolean NOT NULL DEFAULT false);

CREATE TABLE "Company_CashReceipt" (
  "CompanyKey" varchar(20) PRIMARY KEY,
  "DacomID" varchar(50) NOT NULL DEFAULT '', "DacomPwd" varchar(200) NOT NULL DEFAULT '',
  "CompanyTitle" varchar(100) NOT NULL DEFAULT '', "CompanyTel" varchar(20) NOT NULL DEFAULT '', "BusinessNum" varchar(20) NOT NULL DEFAULT '',
  "ValidTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_Subject" (
  "SubjectIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "Subject" varchar(100) NOT NULL DEFAULT '',
  "DoTF" boolean NOT NULL DEFAULT true, "Price" integer NOT NULL DEFAULT 0, "AttendTimeIdx" integer NOT NULL DEFAULT 0,
  "SubjectColor" integer NOT NULL DEFAULT -16777216, "OrderNum" integer NOT NULL DEFAULT 0,
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_ClassRoom" (
  "ClassRoomIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "ClassRoom" varchar(100) NOT NULL DEFAULT '', "OrderNum" integer NOT NULL DEFAULT 0,
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_MemberGrade" (
  "GradeIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "GradeName" varchar(100) NOT NULL DEFAULT '', "OrderNum" integer NOT NULL DEFAULT 0,
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_Teacher" (
  "TeacherIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "Teacher" varchar(50) NOT NULL DEFAULT '', "ChiefTF" boolean NOT NULL DEFAULT false,
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_AttendTime" (
  "AttendTimeIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "AttendTimeTitle" varchar(100) NOT NULL DEFAULT '',
  "LateCheckTF" boolean NOT NULL DEFAULT false, "EarlyCheckTF" boolean NOT NULL DEFAULT false,
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());
-- one row per weekday (WeekNumber 1 = Sunday .. 7 = Saturday)
CREATE TABLE "Company_AttendTime_Week" (
  "AttendTimeIdx" integer NOT NULL REFERENCES "Company_AttendTime" ON DELETE CASCADE, "WeekNumber" integer NOT NULL,
  "AttendTF" boolean NOT NULL DEFAULT false, "TimeEnter" varchar(5) NOT NULL DEFAULT '', "TimeOut" varchar(5) NOT NULL DEFAULT '',
  PRIMARY KEY ("AttendTimeIdx", "WeekNumber"));

CREATE TABLE "Company_PointCfg" (
  "CompanyKey" varchar(20) NOT NULL, "PointDiv" varchar(2) NOT NULL, "Point" integer NOT NULL DEFAULT 0,
  PRIMARY KEY ("CompanyKey", "PointDiv"));

CREATE TABLE "Company_DiscountProgram" (
  "Idx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "ProgramName" varchar(100) NOT NULL DEFAULT '',
  "RateType" varchar(2) NOT NULL DEFAULT '', "DiscountRate" real NOT NULL DEFAULT 0,
  "ThousandCutTF" boolean NOT NULL DEFAULT false, "UseTF" boolean NOT NULL DEFAULT true,
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_CreditCard" (
  "Idx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "CardName" varchar(50) NOT NULL DEFAULT '',
  "CardRate" real NOT NULL DEFAULT 0, "PayCycle" integer NOT NULL DEFAULT 0,
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

---------------------------------------------------------------------------------------------
-- Members (students) and what hangs off them
---------------------------------------------------------------------------------------------
CREATE TABLE "Member" (
  "MemberIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL,
  "MemberName" varchar(50) NOT NULL DEFAULT '', "NickName" varchar(50) NOT NULL DEFAULT '',
  "MemberStatus" varchar(10) NOT NULL DEFAULT 'N',   -- A/U/N/W/R/C/Q (Member_Status)
  "SmsDenyTF" boolean NOT NULL DEFAULT false,
  "Tel" varchar(20) NOT NULL DEFAULT '', "MobileC" varchar(20) NOT NULL DEFAULT '', "MobileP" varchar(20) NOT NULL DEFAULT '',
  "MobileMemoP" varchar(50) NOT NULL DEFAULT '',
  "SchoolID" varchar(20) NOT NULL DEFAULT '', "GradeIdx" integer NOT NULL DEFAULT 0,
  "MotherName" varchar(50) NOT NULL DEFAULT '', "FatherName" varchar(50) NOT NULL DEFAULT '',
  "Jumin" varchar(20) NOT NULL DEFAULT '', "ManTF" boolean NOT NULL DEFAULT true,
  "BrithYear" integer NOT NULL DEFAULT 0, "BirthDay" varchar(10) NOT NULL DEFAULT '', "BrithSunTF" boolean NOT NULL DEFAULT true,
  "SchoolDiv" varchar(2) NOT NULL DEFAULT 'A', "SchoolName" varchar(100) NOT NULL DEFAULT '',
  "SchoolGrade" integer NOT NULL DEFAULT 0, "SchoolClass" integer NOT NULL DEFAULT 0, "SchoolNumber" varchar(10) NOT NULL DEFAULT '',
  "RfCardNumber" varchar(50) NOT NULL DEFAULT '', "RfCardNumberReal" varchar(50) NOT NULL DEFAULT '', "BarcodeNumber" varchar(50) NOT NULL DEFAULT '',
  "Email" varchar(100) NOT NULL DEFAULT '', "Zip" varchar(10) NOT NULL DEFAULT '',
  "Address1" varchar(200) NOT NULL DEFAULT '', "Address2" varchar(200) NOT NULL DEFAULT '',
  "EtcMemo" text NOT NULL DEFAULT '',
  "UncollectMemo" text NOT NULL DEFAULT '', "PayPlanDate" timestamp,   -- 미납 메모 and its promised pay date (frmUncollectMemoModify)
  "MemberEndDate" timestamp,                     -- withdrawal date (SP_Member_UPDATE_FOR_End)
  "DeleteTF" boolean NOT NULL DEFAULT false,
  "RegDate" timestamp NOT NULL DEFAULT now());
CREATE INDEX "Member_Company" ON "Member" ("CompanyKey");

CREATE TABLE "Member_Phone" (
  "PhoneIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL,
  "PhoneDiv" varchar(2) NOT NULL DEFAULT '', "PhoneNumber" varchar(20) NOT NULL DEFAULT '', "EtcMemo" varchar(200) NOT NULL DEFAULT '',
  "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Member_Subject" (
  "MemberSubjectIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL,
  "SubjectIdx" integer NOT NULL DEFAULT 0, "ClassRoomIdx" integer NOT NULL DEFAULT 0, "TeacherIdx" integer NOT NULL DEFAULT 0,
  "Price" integer NOT NULL DEFAULT 0,
  "StartDate" timestamp NOT NULL DEFAULT date_trunc('day', now()), "EndDate" timestamp NOT NULL DEFAULT date_trunc('day', now()),
  "EtcMemo" varchar(1000) NOT NULL DEFAULT '',
  "SubjectStatus" varchar(2) NOT NULL DEFAULT 'A',   -- Member_Subject_Status
  "PayDateTF" boolean NOT NULL DEFAULT false, "MonthlyDay" integer NOT NULL DEFAULT 1, "AutoTermTF" boolean NOT NULL DEFAULT false,
  "UncollectMoney" integer NOT NULL DEFAULT 0,
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());
CREATE INDEX "Member_Subject_Member" ON "Member_Subject" ("MemberIdx");

-- a member-subject's own weekly attend times (copied from the subject's Company_AttendTime)
CREATE TABLE "Member_WeekAttendTime" (
  "MemberSubjectIdx" integer NOT NULL, "WeekNumber" integer NOT NULL,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL,
  "AttendTF" boolean NOT NULL DEFAULT false, "LateCheckTF" boolean NOT NULL DEFAULT false,
  "TimeEnter" varchar(5) NOT NULL DEFAULT '', "TimeOut" varchar(5) NOT NULL DEFAULT '',
  PRIMARY KEY ("MemberSubjectIdx", "WeekNumber"));

CREATE TABLE "Member_Pay" (
  "PayIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL, "MemberSubjectIdx" integer NOT NULL DEFAULT 0,
  "PayTitle" varchar(200) NOT NULL DEFAULT '', "EtcMemo" varchar(1000) NOT NULL DEFAULT '',
  "PayDate" timestamp NOT NULL DEFAULT now(), "StartDate" timestamp, "EndDate" timestamp,
  "PayMoney" integer NOT NULL DEFAULT 0, "PaymentDiv" varchar(2) NOT NULL DEFAULT '',
  "PayDateTF" boolean NOT NULL DEFAULT false, "MonthlyDay" integer NOT NULL DEFAULT 0, "UncollectMoneyTF" boolean NOT NULL DEFAULT false,
  "CashReceipt" varchar(50) NOT NULL DEFAULT '', "CardName" varchar(50) NOT NULL DEFAULT '',
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

-- payments for other items (books, goods ...), not tied to a subject
CREATE TABLE "Member_Pay_Etc" (
  "PayIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL,
  "PayTitle" varchar(200) NOT NULL DEFAULT '', "EtcMemo" varchar(1000) NOT NULL DEFAULT '',
  "PayDate" timestamp NOT NULL DEFAULT now(), "PayMoney" integer NOT NULL DEFAULT 0,
  "ItemDiv" varchar(2) NOT NULL DEFAULT '', "PaymentDiv" varchar(2) NOT NULL DEFAULT '',
  "CashReceipt" varchar(50) NOT NULL DEFAULT '', "CardName" varchar(50) NOT NULL DEFAULT '',
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Member_Pay_KSNET" (
  "Idx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL DEFAULT 0,
  "TranIdx" varchar(50) NOT NULL DEFAULT '', "CreditCardNum" varchar(50) NOT NULL DEFAULT '',
  "TranDiv" varchar(10) NOT NULL DEFAULT '', "MonthInstall" varchar(4) NOT NULL DEFAULT '', "Price" integer NOT NULL DEFAULT 0,
  "ResultCode" varchar(10) NOT NULL DEFAULT '', "ErrorCode" varchar(10) NOT NULL DEFAULT '',
  "CardCompanyCode" varchar(10) NOT NULL DEFAULT '', "CardCompanyName" varchar(50) NOT NULL DEFAULT '',
  "BuyCompanyCode" varchar(10) NOT NULL DEFAULT '', "BuyCompanyName" varchar(50) NOT NULL DEFAULT '',
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Member_Pay_KSNET_Error" (
  "Idx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL DEFAULT '', "ReqText" text NOT NULL DEFAULT '', "ResText" text NOT NULL DEFAULT '',
  "RegDate" timestamp NOT NULL DEFAULT now());

-- cash receipts issued for a member's payment (SP_MEMBER_CASHTAX_INSERT)
CREATE TABLE "Member_CashTax" (
  "CashTaxIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL DEFAULT 0,
  "WorkID" varchar(50) NOT NULL DEFAULT '', "Identity" varchar(50) NOT NULL DEFAULT '', "Price" integer NOT NULL DEFAULT 0,
  "AccountDate" varchar(10) NOT NULL DEFAULT '', "AccountTime" varchar(10) NOT NULL DEFAULT '',
  "OriginalNum" varchar(50) NOT NULL DEFAULT '', "OriginalDate" varchar(10) NOT NULL DEFAULT '',
  "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Member_Attend" (
  "AttendIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL,
  "MemberSubjectIdx" integer NOT NULL DEFAULT 0, "SubjectIdx" integer NOT NULL DEFAULT 0,
  "AttendDiv" varchar(2) NOT NULL DEFAULT 'A',   -- Member_Attend_Div: A attend, B late, C early leave, D home, E absent
  "AttendWay" varchar(2) NOT NULL DEFAULT '',    -- Member_Attend_Way
  "RegDate" timestamp NOT NULL DEFAULT now(),
  "EtcMemo" varchar(1000) NOT NULL DEFAULT '',
  "SendSmsTF" boolean NOT NULL DEFAULT false, "PointTF" boolean NOT NULL DEFAULT false,
  "DeleteTF" boolean NOT NULL DEFAULT false);
CREATE INDEX "Member_Attend_Company_Date" ON "Member_Attend" ("CompanyKey", "RegDate");

-- counselling records; the SP_Member_Counsel_* and SP_3000_MEMBER_COUNSEL_* procedures share it
-- ("MemberCounselIdx" of the latter is "CounselIdx", "MemberCode" is the member's index)
CREATE TABLE "Member_Counsel" (
  "CounselIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL DEFAULT '', "MemberIdx" integer NOT NULL,
  "CounselTitle" varchar(200) NOT NULL DEFAULT '', "CounselDiv" varchar(10) NOT NULL DEFAULT '',
  "CounselStatus" varchar(2) NOT NULL DEFAULT 'A', "EtcMemo" text NOT NULL DEFAULT '',
  "CounselMethod" varchar(20) NOT NULL DEFAULT '', "TargetName" varchar(50) NOT NULL DEFAULT '', "TakeTime" integer NOT NULL DEFAULT 0,
  "CounselText" text NOT NULL DEFAULT '', "CounselResult" text NOT NULL DEFAULT '', "TeacherName" varchar(50) NOT NULL DEFAULT '',
  "Important" integer NOT NULL DEFAULT 0, "OnlineCommTF" boolean NOT NULL DEFAULT false, "ViewMode" char(1) NOT NULL DEFAULT 'A',
  "UserID" varchar(50) NOT NULL DEFAULT '',
  "CounselRevTF" boolean NOT NULL DEFAULT false, "CounselRevDate" timestamp,
  "RegDate" timestamp NOT NULL DEFAULT now(), "DeleteTF" boolean NOT NULL DEFAULT false);

CREATE TABLE "Member_Point" (
  "PointIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL,
  "PointDiv" varchar(2) NOT NULL DEFAULT '', "MemberPoint" integer NOT NULL DEFAULT 0,
  "EtcMemo" varchar(200) NOT NULL DEFAULT '', "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Member_Photo" (
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer PRIMARY KEY,
  "PhotoImage" bytea, "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Member_FingerPrint" (
  "FingerPrintIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL UNIQUE,
  "FingerImage1" bytea, "FingerImage2" bytea, "RegDate" timestamp NOT NULL DEFAULT now());

---------------------------------------------------------------------------------------------
-- SMS / MMS
---------------------------------------------------------------------------------------------
-- the send queue: rows wait with TR_SENDSTAT '0' (reserved ones until TR_SENDDATE) for the
-- gateway; the gateway sets TR_SENDSTAT '2' and TR_RSLTSTAT/TR_RSLTDATE (Sms_ResultCode)
CREATE TABLE "Sms_Tran" (
  "TR_NUM" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "UserIdx" integer NOT NULL DEFAULT 0, "MemberIdx" integer NOT NULL DEFAULT 0,
  "SendDiv" varchar(20) NOT NULL DEFAULT '',       -- 수동, 출결, 비번찾기, ...
  "TR_PHONE" varchar(20) NOT NULL DEFAULT '', "TR_CALLBACK" varchar(20) NOT NULL DEFAULT '',
  "TR_MSG" text NOT NULL DEFAULT '',
  "TR_SENDDATE" timestamp NOT NULL DEFAULT now(), "ReserveTF" boolean NOT NULL DEFAULT false,
  "TR_SENDSTAT" char(1) NOT NULL DEFAULT '0', "TR_RSLTSTAT" varchar(4) NOT NULL DEFAULT '',
  "TR_RSLTDATE" timestamp,
  "MmsTF" boolean NOT NULL DEFAULT false, "MsgDiv" varchar(3) NOT NULL DEFAULT 'SMS',   -- SMS / LMS / MMS
  "FILE_PATH1" varchar(500) NOT NULL DEFAULT '',
  "Price" numeric(10,2) NOT NULL DEFAULT 0,        -- charged from the SMS money
  "DeleteTF" boolean NOT NULL DEFAULT false, "RegDate" timestamp NOT NULL DEFAULT now());
CREATE INDEX "Sms_Tran_Company" ON "Sms_Tran" ("CompanyKey", "TR_SENDDATE");

CREATE TABLE "Company_SmsMessage" (
  "SmsMessageIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MessageText" varchar(2000) NOT NULL DEFAULT '',
  "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_AutoSms" (
  "CompanyKey" varchar(20) NOT NULL, "SmsDiv" varchar(2) NOT NULL,  -- Sms_AutoDiv
  "UseTF" boolean NOT NULL DEFAULT false, "DirectSendTF" boolean NOT NULL DEFAULT true,
  "SendTime" varchar(5) NOT NULL DEFAULT '', "Message" varchar(2000) NOT NULL DEFAULT '',
  "CallBack" varchar(20) NOT NULL DEFAULT '', "ReceiverDiv" varchar(2) NOT NULL DEFAULT '0',
  PRIMARY KEY ("CompanyKey", "SmsDiv"));

CREATE TABLE "Company_AutoSms_Holiday" (
  "CompanyKey" varchar(20) PRIMARY KEY,
  "SendSaturdayTF" boolean NOT NULL DEFAULT true, "SendSundayTF" boolean NOT NULL DEFAULT true, "SendHolidayTF" boolean NOT NULL DEFAULT true);

-- SMS money orders; only a paid-and-charged order (ChargeTF) adds to the balance
CREATE TABLE "Company_SmsCharge" (
  "SmsChargeIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "SmsGoodsIdx" integer NOT NULL DEFAULT 0,
  "PayMethodDiv" varchar(2) NOT NULL DEFAULT '', "CreditNum" varchar(50) NOT NULL DEFAULT '', "Jumin" varchar(20) NOT NULL DEFAULT '',
  "PriceTotal" integer NOT NULL DEFAULT 0, "ChargePoint" integer NOT NULL DEFAULT 0,
  "BankAccountIdx" integer NOT NULL DEFAULT 0, "PayName" varchar(50) NOT NULL DEFAULT '',
  "PayedTF" boolean NOT NULL DEFAULT false, "ChargeTF" boolean NOT NULL DEFAULT false, "ChargeDate" timestamp,
  "BuyStatus" varchar(2) NOT NULL DEFAULT 'A', "RegDate" timestamp NOT NULL DEFAULT now());

---------------------------------------------------------------------------------------------
-- Calls (caller ID / internet phone)
---------------------------------------------------------------------------------------------
CREATE TABLE "Company_Call" (
  "CallIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL,
  "SenderNumber" varchar(20) NOT NULL DEFAULT '', "ReceiverLine" varchar(20) NOT NULL DEFAULT '',
  "InbounsTF" boolean NOT NULL DEFAULT true, "AbsentTF" boolean NOT NULL DEFAULT false,
  "CallTime" varchar(20) NOT NULL DEFAULT '', "CallTitle" varchar(200) NOT NULL DEFAULT '', "EtcMemo" varchar(2000) NOT NULL DEFAULT '',
  "MemberIdx" integer NOT NULL DEFAULT 0,
  "RegDate" timestamp NOT NULL DEFAULT now());

---------------------------------------------------------------------------------------------
-- Goods sold to academies and their orders
---------------------------------------------------------------------------------------------
CREATE TABLE "Ngram_Goods" (
  "GoodsIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "GoodsTitle" varchar(200) NOT NULL DEFAULT '', "GoodsDesc" varchar(2000) NOT NULL DEFAULT '',
  "GoodsPrice" integer NOT NULL DEFAULT 0, "ImageIndex" integer NOT NULL DEFAULT 0,
  "SellCount" integer NOT NULL DEFAULT 0, "SoldOutTF" boolean NOT NULL DEFAULT false,
  "TitleBoldTF" boolean NOT NULL DEFAULT false, "TitleColor" integer NOT NULL DEFAULT -16777216,
  "DetailPageUrl" varchar(500) NOT NULL DEFAULT '',
  "DefaultValue" integer NOT NULL DEFAULT 1, "MinValue" integer NOT NULL DEFAULT 1, "MaxValue" integer NOT NULL DEFAULT 100, "StepValue" integer NOT NULL DEFAULT 1,
  "SellTF" boolean NOT NULL DEFAULT true);

CREATE TABLE "Company_Buy" (
  "BuyIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "PayMethodDiv" varchar(2) NOT NULL DEFAULT '',
  "Jumin" varchar(20) NOT NULL DEFAULT '', "Address1" varchar(200) NOT NULL DEFAULT '', "Address2" varchar(200) NOT NULL DEFAULT '',
  "PhoneNumber" varchar(20) NOT NULL DEFAULT '', "ReceiverName" varchar(50) NOT NULL DEFAULT '',
  "PriceTotal" integer NOT NULL DEFAULT 0, "PriceDeliver" integer NOT NULL DEFAULT 0,
  "BankAccountIdx" integer NOT NULL DEFAULT 0, "PayName" varchar(50) NOT NULL DEFAULT '', "CreditNum" varchar(50) NOT NULL DEFAULT '',
  "PayedTF" boolean NOT NULL DEFAULT false, "DeliverTF" boolean NOT NULL DEFAULT false, "BuyStatus" varchar(2) NOT NULL DEFAULT 'A',
  "Logise" varchar(50) NOT NULL DEFAULT '', "LogiseNumber" varchar(50) NOT NULL DEFAULT '', "SendDate" timestamp,
  "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "Company_Buy_Detail" (
  "BuyDetailIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "BuyIdx" integer NOT NULL REFERENCES "Company_Buy" ON DELETE CASCADE, "CompanyKey" varchar(20) NOT NULL,
  "GoodsIdx" integer NOT NULL, "BuyCount" integer NOT NULL DEFAULT 1, "GoodsPrice" integer NOT NULL DEFAULT 0);

---------------------------------------------------------------------------------------------
-- Aptitude tests (WiseMentor), attendance-screen skins
---------------------------------------------------------------------------------------------
CREATE TABLE "WiseMentor_TestDiv" (
  "WmDivIdx" integer PRIMARY KEY, "WmTestKey" varchar(50) NOT NULL DEFAULT '', "WmTestName" varchar(100) NOT NULL DEFAULT '',
  "PriceAcademy" integer NOT NULL DEFAULT 0, "PriceTalnemex" integer NOT NULL DEFAULT 0);

CREATE TABLE "WiseMentor_TestResult" (
  "WmTestIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "MemberIdx" integer NOT NULL, "WmDivIdx" integer NOT NULL DEFAULT 0,
  "WmPayId" varchar(50) NOT NULL DEFAULT '', "WmHash" varchar(100) NOT NULL DEFAULT '',
  "TestCompliteTF" boolean NOT NULL DEFAULT false, "EtcMemo" varchar(1000) NOT NULL DEFAULT '',
  "RegDate" timestamp NOT NULL DEFAULT now(), "EditDate" timestamp);

CREATE TABLE "Program_Attend_Skin" (
  "AttendSkinIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "SkinTitle" varchar(100) NOT NULL DEFAULT '', "SizeWidth" integer NOT NULL DEFAULT 0, "SizeHeight" integer NOT NULL DEFAULT 0,
  "FileName" varchar(200) NOT NULL DEFAULT '', "IsNew" integer NOT NULL DEFAULT 2,
  "RegDate" timestamp NOT NULL DEFAULT now());

---------------------------------------------------------------------------------------------
-- The maker's billing (PJ_RaldeLinDB) and tax invoices (PJ_TalnemexServerDB): a stand-in that
-- records orders; they stay unpaid ("PayTF" false) unless a test marks one paid.
---------------------------------------------------------------------------------------------
CREATE TABLE "PJ_RaldeLinDB"."Admin_ServiceFee" (
  "ServiceIdx" integer PRIMARY KEY, "ServiceName" varchar(100) NOT NULL, "ServiceDay" integer NOT NULL,
  "ServiceFee" integer NOT NULL, "DisCount" integer NOT NULL DEFAULT 0, "NewUserTF" boolean NOT NULL DEFAULT false);

CREATE TABLE "PJ_RaldeLinDB"."Admin_ServiceFee_Order" (
  "BillingIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "ServiceIdx" integer NOT NULL,
  "PayMethod" varchar(20) NOT NULL DEFAULT '', "Price" integer NOT NULL DEFAULT 0,
  "BankAccount" varchar(100) NOT NULL DEFAULT '', "PayName" varchar(50) NOT NULL DEFAULT '', "CreditNum" varchar(50) NOT NULL DEFAULT '',
  "PayTF" boolean NOT NULL DEFAULT false, "PayDate" timestamp,
  "RegDate" timestamp NOT NULL DEFAULT now());

CREATE TABLE "PJ_TalnemexServerDB"."Talnemex_Tax" (
  "TaxIdx" integer GENERATED BY DEFAULT AS IDENTITY PRIMARY KEY,
  "CompanyKey" varchar(20) NOT NULL, "ProgramDiv" varchar(20) NOT NULL DEFAULT '', "CustomerIdx" varchar(20) NOT NULL DEFAULT '',
  "MemberIdx" integer NOT NULL DEFAULT 0, "TaxDate" timestamp NOT NULL DEFAULT now(),
  "CompanyNum" varchar(20) NOT NULL DEFAULT '', "TaxEmail" varchar(100) NOT NULL DEFAULT '', "PriceTotal" integer NOT NULL DEFAULT 0,
  "ServiceAccount" varchar(100) NOT NULL DEFAULT '', "ResultDocNumber" varchar(50) NOT NULL DEFAULT '',
  "ResultText" varchar(200) NOT NULL DEFAULT '', "NTSResultText" varchar(200) NOT NULL DEFAULT '',
  "StatusText" varchar(50) NOT NULL DEFAULT '', "StatusColor" integer NOT NULL DEFAULT -16777216,
  "Bigo" varchar(200) NOT NULL DEFAULT '', "EtcMemo" varchar(1000) NOT NULL DEFAULT '');
