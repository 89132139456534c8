-- Stand-in columns for members, member programs, payments and points,
-- beside schema.sql. Loaded by start.sh after schema.sql; idempotent.
-- Nothing here stores an answer: point balances, unpaid sums, end dates and member status are
-- worked out from these rows by the procedures in procs_members.sql.

USE galnozo;

-- What the member form (frmMemberAddFit) enters and CS_MEMBER_SELECT_DETAIL reads back.
-- AgeRange: -1 unknown, else the decade 0/10/20/30/40/50 picked in the form.
ALTER TABLE member
  ADD COLUMN IF NOT EXISTS AgeRange INT NOT NULL DEFAULT -1,
  ADD COLUMN IF NOT EXISTS Homepage VARCHAR(200) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS MemberZip VARCHAR(10) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS MemberAddr VARCHAR(300) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CarName VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CarNumber VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS JobName VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CompanyTitle VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS JobPart VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS JobPosition VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CompanyTel VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CompanyFax VARCHAR(20) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CompanyAddr VARCHAR(300) NOT NULL DEFAULT '';

-- The colour a program is listed in (ARGB, black by default).
ALTER TABLE product
  ADD COLUMN IF NOT EXISTS ProductColor INT NOT NULL DEFAULT -16777216;

-- TransferProgramKey: the program this one was handed on to (CS_MEMBER_PROGRAM_UPDATE_TRANSFER).
ALTER TABLE member_program
  ADD COLUMN IF NOT EXISTS EtcMemo VARCHAR(2000) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS TransferProgramKey INT NOT NULL DEFAULT 0;

-- DelayDiv 1: a pause (연기, the program rests between the dates); 0: an extension (연장).
-- Either way the program's end date moves by DelayDays.
ALTER TABLE member_delay
  ADD COLUMN IF NOT EXISTS DelayDiv BOOLEAN NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS DelayName VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS DelayDays INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS EtcMemo VARCHAR(2000) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS RegDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP;

-- SalePrice is the discount, PayPrice what was paid (negative for a refund), UnPayPrice what is
-- left to pay on this payment.
ALTER TABLE member_payment
  ADD COLUMN IF NOT EXISTS MemberLockerKey INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS MemberWearKey INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS DiscountKey INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS PayBank VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS CreditInstall INT NOT NULL DEFAULT 1,
  ADD COLUMN IF NOT EXISTS CashReceiptTF BOOLEAN NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS PaymentUserName VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS EtcMemo VARCHAR(2000) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS KsCatKey INT NOT NULL DEFAULT 0,
  ADD COLUMN IF NOT EXISTS InnoPayMoid VARCHAR(50) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS eReceiptCode VARCHAR(20) NOT NULL DEFAULT '';

-- MemberPoint is what the entry counts in the balance (the balance is their sum). An entry edited or
-- removed without "현재 포인트 변경 적용" keeps its count: RecordPoint holds the amount shown
-- instead, DeleteTF hides it from the lists.
ALTER TABLE member_point
  ADD COLUMN IF NOT EXISTS PointDepositTitle VARCHAR(100) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS EtcMemo VARCHAR(2000) NOT NULL DEFAULT '',
  ADD COLUMN IF NOT EXISTS RecordPoint INT NULL,
  ADD COLUMN IF NOT EXISTS DeleteTF BOOLEAN NOT NULL DEFAULT 0;

-- Calls and texts logged from the caller-ID (CS_MEMBER_CALL_*). MemberKey 0: no member has the number.
-- CallTimeMinute holds the call's length in seconds, as FUNC_CID sends it.
CREATE TABLE IF NOT EXISTS member_call (
  CallKey INT AUTO_INCREMENT PRIMARY KEY, UserKey INT NOT NULL, MemberKey INT NOT NULL DEFAULT 0,
  PhoneNumber VARCHAR(20) NOT NULL DEFAULT '', RcvTelNumber VARCHAR(20) NOT NULL DEFAULT '',
  RcvUserName VARCHAR(50) NOT NULL DEFAULT '',
  ReceiveTF BOOLEAN NOT NULL DEFAULT 1, SmsTF BOOLEAN NOT NULL DEFAULT 0, SmsRcvTF BOOLEAN NOT NULL DEFAULT 0,
  MissTF BOOLEAN NOT NULL DEFAULT 0, CallTimeMinute INT NOT NULL DEFAULT 0,
  CallReqTF BOOLEAN NOT NULL DEFAULT 0, CallSpamTF BOOLEAN NOT NULL DEFAULT 0,
  CallEtcMemo VARCHAR(2000) NOT NULL DEFAULT '', MobileTF BOOLEAN NOT NULL DEFAULT 0,
  RegDate DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
  KEY (UserKey, RegDate)
);
