-- Stand-in procedures for messaging, with the account procedures those jobs read (balance and prices, phishing and advert
-- counters) and the SMS credit purchase (billing: it stays unpaid). Tables: schema_sms.sql.
-- A message is stored with its state (Result -1 = queued) and is never sent out. Sends are charged from
-- account.SmsMoney by kind (msg_price). Result codes of CS_SMS_SEND / CS_TALK_SEND / CS_SMS_FAX_SEND are
-- the ones the send screens count (ucSms.7, frmSmsSendResult): >0 the message key, -1 balance too low,
-- -2 message error (empty text, unknown template), -3 bad number, -5 account restricted,
-- -6 sender number not registered (or blocked/expired), -7 owner identity not verified.

DELIMITER //

-- ---------------------------------------------------------------- sending
-- The checks and the charge of one message; o_Result is the code above.
CREATE OR REPLACE PROCEDURE galnozo.sms_check_charge(p_UserKey INT, p_Phone VARCHAR(20), p_Sender VARCHAR(20),
  p_Message VARCHAR(4000), p_Price INT, OUT o_Result INT)
BEGIN
  DECLARE vBlock, vAuth BOOLEAN DEFAULT NULL;
  SELECT BlockTF OR SpamBlockTF, NameAuthTF INTO vBlock, vAuth FROM galnozo.account WHERE UserKey = p_UserKey;
  SET o_Result = 0;
  IF vBlock IS NULL OR vBlock THEN SET o_Result = -5;
  ELSEIF NOT vAuth THEN SET o_Result = -7;
  ELSEIF IFNULL(p_Message, '') = '' THEN SET o_Result = -2;
  ELSEIF IFNULL(p_Phone, '') NOT REGEXP '^0[0-9]{8,10}$' THEN SET o_Result = -3;
  ELSEIF NOT EXISTS (SELECT 1 FROM galnozo.sender_number WHERE UserKey = p_UserKey AND SenderNumber = REPLACE(IFNULL(p_Sender, ''), '-', '')
                        AND UseTF AND NOT BlockTF AND LimitDate >= CURDATE()) THEN SET o_Result = -6;
  ELSE
    UPDATE galnozo.account SET SmsMoney = SmsMoney - p_Price WHERE UserKey = p_UserKey AND SmsMoney >= p_Price;
    IF ROW_COUNT() = 0 THEN SET o_Result = -1; END IF;
  END IF;
END //

-- SMS / LMS / MMS to a member. MsgDiv carries the member's name (the callers pass it there).
CREATE OR REPLACE PROCEDURE galnozo.sms_enqueue(p_UserKey INT, p_Phone VARCHAR(20), p_Sender VARCHAR(20), p_Message VARCHAR(4000),
  p_SendDiv VARCHAR(1), p_SendDate DATETIME, p_MemberKey INT, p_MsgDiv VARCHAR(50), p_MmsFile VARCHAR(200), OUT o_Result INT)
BEGIN
  DECLARE vPrice INT;
  DECLARE vPhone VARCHAR(20) DEFAULT REPLACE(IFNULL(p_Phone, ''), '-', '');
  SELECT IF(IFNULL(p_MmsFile, '') <> '', mms, IF(p_SendDiv = 'S', sms, lms)) INTO vPrice FROM galnozo.msg_price WHERE PriceKey = 1;
  CALL galnozo.sms_check_charge(p_UserKey, vPhone, p_Sender, p_Message, vPrice, o_Result);
  IF o_Result = 0 THEN
    INSERT INTO CO_SMS.sms_tran (ProgramCode, UserKey, MemberKey, MemberName, Phone, Sender, Message, SendDiv, file1, SendDate, Price)
    VALUES ('GalnoZo', p_UserKey, IFNULL(p_MemberKey, 0),
            IF(IFNULL(p_MsgDiv, '') <> '', p_MsgDiv, IFNULL((SELECT MemberName FROM galnozo.member WHERE MemberKey = p_MemberKey AND UserKey = p_UserKey), '')),
            vPhone, REPLACE(p_Sender, '-', ''), p_Message, IF(IFNULL(p_MmsFile, '') <> '', 'M', IFNULL(p_SendDiv, 'S')),
            IFNULL(p_MmsFile, ''), IFNULL(p_SendDate, NOW()), vPrice);
    SET o_Result = LAST_INSERT_ID();
    UPDATE galnozo.member SET LastSmsMessage = p_Message WHERE MemberKey = p_MemberKey AND UserKey = p_UserKey;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_SMS_SEND(p_UserKey INT, p_Phone VARCHAR(20), p_Sender VARCHAR(20), p_Message VARCHAR(4000),
  p_SendDiv VARCHAR(1), p_SendDate DATETIME, p_MemberKey INT, p_MsgDiv VARCHAR(50), p_MmsFile VARCHAR(200))
BEGIN
  DECLARE vResult INT;
  CALL galnozo.sms_enqueue(p_UserKey, p_Phone, p_Sender, p_Message, p_SendDiv, p_SendDate, p_MemberKey, p_MsgDiv, p_MmsFile, vResult);
  SELECT vResult AS Result;
END //

-- Kakao: with a template code an 알림톡 (the template must be the account's or a common one, approved),
-- without one a 친구톡 through the account's own channel.
CREATE OR REPLACE PROCEDURE galnozo.CS_TALK_SEND(p_UserKey INT, p_Phone VARCHAR(20), p_Sender VARCHAR(20), p_Message VARCHAR(4000),
  p_SendDate DATETIME, p_MsgDiv VARCHAR(50), p_MemberKey INT, p_ButtonName VARCHAR(50), p_ButtonUrl VARCHAR(300),
  p_TempCode VARCHAR(30), p_AdverTF BOOLEAN)
BEGIN
  DECLARE vResult INT DEFAULT 0;
  DECLARE vPrice INT;
  DECLARE vPhone VARCHAR(20) DEFAULT REPLACE(IFNULL(p_Phone, ''), '-', '');
  IF IFNULL(p_TempCode, '') <> '' THEN
    IF NOT EXISTS (SELECT 1 FROM galnozo.talk_template WHERE TempCode = p_TempCode AND UserKey IN (0, p_UserKey) AND TempStatus = 'COM') THEN
      SET vResult = -2;
    END IF;
  ELSEIF IFNULL((SELECT SenderKey FROM galnozo.tenant_settings WHERE UserKey = p_UserKey), '') = '' THEN
    SET vResult = -2;
  END IF;
  IF vResult = 0 THEN
    SELECT talk INTO vPrice FROM galnozo.msg_price WHERE PriceKey = 1;
    CALL galnozo.sms_check_charge(p_UserKey, vPhone, p_Sender, p_Message, vPrice, vResult);
  END IF;
  IF vResult = 0 THEN
    INSERT INTO CO_SMS.talk_tran (ProgramCode, UserKey, MemberKey, MemberName, Phone, Sender, Message, TempCode, ButtonName, ButtonUrl,
                                  AdverTF, MsgType, SendDate, Price)
    VALUES ('GalnoZo', p_UserKey, IFNULL(p_MemberKey, 0),
            IF(IFNULL(p_MsgDiv, '') <> '', p_MsgDiv, IFNULL((SELECT MemberName FROM galnozo.member WHERE MemberKey = p_MemberKey AND UserKey = p_UserKey), '')),
            vPhone, REPLACE(p_Sender, '-', ''), p_Message, IFNULL(p_TempCode, ''), IFNULL(p_ButtonName, ''), IFNULL(p_ButtonUrl, ''),
            IFNULL(p_AdverTF, 0), IF(IFNULL(p_TempCode, '') <> '', '1008', '1009'), IFNULL(p_SendDate, NOW()), vPrice);
    SET vResult = LAST_INSERT_ID();
  END IF;
  SELECT vResult AS Result;
END //

-- The account's automatic message of a kind, with its macros filled, sent as CS_SMS_SEND sends.
CREATE OR REPLACE PROCEDURE galnozo.CS_SMS_SEND_AUTO(p_UserKey INT, p_MemberKey INT, p_SmsType INT, p_MacroDate VARCHAR(30),
  p_MacroTime VARCHAR(30), p_MacroPrice VARCHAR(30), p_MacroProduct VARCHAR(100))
BEGIN
  DECLARE vResult INT DEFAULT 0;
  DECLARE vMessage VARCHAR(4000);
  DECLARE vSender VARCHAR(20);
  DECLARE vLms BOOLEAN;
  DECLARE vName, vMobile VARCHAR(50);
  SELECT a.SmsMessage, a.Sender, a.LmsTF INTO vMessage, vSender, vLms
    FROM galnozo.auto_sms a WHERE a.UserKey = p_UserKey AND a.SmsType = p_SmsType AND a.UseTF;
  SELECT MemberName, Mobile INTO vName, vMobile FROM galnozo.member WHERE MemberKey = p_MemberKey AND UserKey = p_UserKey AND SmsTF;
  IF vMessage IS NOT NULL AND vMobile IS NOT NULL THEN
    SET vMessage = REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(vMessage,
                     '#MemberName#', vName), '#CompanyTitle#', (SELECT CompanyTitle FROM galnozo.account WHERE UserKey = p_UserKey)),
                     '#Date#', IFNULL(p_MacroDate, '')), '#Time#', IFNULL(p_MacroTime, '')),
                     '#Price#', IFNULL(p_MacroPrice, '')), '#Product#', IFNULL(p_MacroProduct, ''));
    CALL galnozo.sms_enqueue(p_UserKey, vMobile, vSender, vMessage, IF(vLms, 'M', 'S'), NOW(), p_MemberKey, vName, '', vResult);
  END IF;
  SELECT vResult AS Result;
END //

-- A reserved message not yet due is cancelled and its price refunded: 1; otherwise 0.
CREATE OR REPLACE PROCEDURE galnozo.CS_SMS_UPDATE_CANCEL(p_UserKey INT, p_SmsIdx INT)
BEGIN
  DECLARE vPrice INT DEFAULT NULL;
  SELECT Price INTO vPrice FROM CO_SMS.sms_tran
   WHERE Idx = p_SmsIdx AND UserKey = p_UserKey AND NOT CancelTF AND Result = '-1' AND SendDate > NOW();
  IF vPrice IS NOT NULL THEN
    UPDATE CO_SMS.sms_tran SET CancelTF = 1, Result = 'C', ResultText = '예약 취소' WHERE Idx = p_SmsIdx;
    UPDATE galnozo.account SET SmsMoney = SmsMoney + vPrice WHERE UserKey = p_UserKey;
  END IF;
  SELECT IF(vPrice IS NULL, 0, 1) AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_TALK_UPDATE_CANCEL(p_UserKey INT, p_TalkIdx INT)
BEGIN
  DECLARE vPrice INT DEFAULT NULL;
  SELECT Price INTO vPrice FROM CO_SMS.talk_tran
   WHERE Idx = p_TalkIdx AND UserKey = p_UserKey AND NOT CancelTF AND Result = '-1' AND SendDate > NOW();
  IF vPrice IS NOT NULL THEN
    UPDATE CO_SMS.talk_tran SET CancelTF = 1, Result = 'C', TalkStatus = '취소' WHERE Idx = p_TalkIdx;
    UPDATE galnozo.account SET SmsMoney = SmsMoney + vPrice WHERE UserKey = p_UserKey;
  END IF;
  SELECT IF(vPrice IS NULL, 0, 1) AS Result;
END //

-- Vendor-paid messages (sign-up code, password find): -1 = the number belongs to a restricted account.
CREATE OR REPLACE PROCEDURE galnozo.CS_SMS_SEND_ADMIN(p_Phone VARCHAR(20), p_Message VARCHAR(4000), p_MsgMemo VARCHAR(100))
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.account WHERE UserMobile = REPLACE(p_Phone, '-', '') AND BlockTF) THEN
    SELECT -1 AS Result;
  ELSE
    INSERT INTO CO_SMS.sms_tran (ProgramCode, Phone, Message, SendDiv, MsgMemo, SendDate)
    VALUES ('ADMIN', REPLACE(p_Phone, '-', ''), p_Message, 'S', IFNULL(p_MsgMemo, ''), NOW());
    SELECT LAST_INSERT_ID() AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_SMS_SEND_ADMIN_PWDFIND(p_UserEmailId VARCHAR(100), p_Phone VARCHAR(20), p_Message VARCHAR(4000))
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.account WHERE UserEmailId = p_UserEmailId AND UserMobile = REPLACE(p_Phone, '-', '')) THEN
    INSERT INTO CO_SMS.sms_tran (ProgramCode, UserKey, Phone, Message, SendDiv, MsgMemo, SendDate)
    VALUES ('ADMIN', (SELECT UserKey FROM galnozo.account WHERE UserEmailId = p_UserEmailId), REPLACE(p_Phone, '-', ''), p_Message, 'S', '비밀번호 찾기', NOW());
    SELECT 1 AS Result;
  ELSE
    SELECT 0 AS Result;
  END IF;
END //

-- ---------------------------------------------------------------- the message gateway (CO_SMS)
-- History of one month (@SendDate yyyyMM), optionally one day, one member, one sender, a keyword;
-- reserved messages (not yet due) also when @SendingViewTF. @SmsIdx: one message.
CREATE OR REPLACE PROCEDURE CO_SMS.SP_TRAN_SEL(p_ProgramCode VARCHAR(30), p_UserKey INT, p_SmsIdx INT, p_SendDate VARCHAR(6),
  p_MemberKey INT, p_Keyword VARCHAR(100), p_SendDay INT, p_Sender VARCHAR(20), p_SendingViewTF BOOLEAN)
BEGIN
  SELECT Idx, MemberKey, MemberName, Phone, Phone AS Mobile, Sender, Message, SendDiv, file1, SendDate, IFNULL(ResDate, '') AS ResDate,
         Result, ResultText
    FROM CO_SMS.sms_tran
   WHERE UserKey = p_UserKey AND ProgramCode = IFNULL(p_ProgramCode, 'GalnoZo') AND NOT CancelTF
     AND (IFNULL(p_SmsIdx, 0) = 0 OR Idx = p_SmsIdx)
     AND (IFNULL(p_SmsIdx, 0) > 0
          OR (DATE_FORMAT(SendDate, '%Y%m') = p_SendDate AND (IFNULL(p_SendDay, 0) = 0 OR DAY(SendDate) = p_SendDay)
              AND (SendDate <= NOW() OR IFNULL(p_SendingViewTF, 1)))
          OR (IFNULL(p_SendingViewTF, 0) AND SendDate > NOW()))
     AND (IFNULL(p_MemberKey, 0) = 0 OR MemberKey = p_MemberKey)
     AND (IFNULL(p_Sender, '') = '' OR Sender = p_Sender)
     AND (IFNULL(p_Keyword, '') = '' OR MemberName LIKE CONCAT('%', p_Keyword, '%') OR Phone LIKE CONCAT('%', p_Keyword, '%')
          OR Message LIKE CONCAT('%', p_Keyword, '%'))
   ORDER BY SendDate DESC, Idx DESC;
END //

-- @TalkIdx (frmTalkDetail): that one message alone.
CREATE OR REPLACE PROCEDURE CO_SMS.SP_TALK_SEL(p_ProgramCode VARCHAR(30), p_UserKey INT, p_MemberKey INT, p_SendDate VARCHAR(6),
  p_Keyword VARCHAR(100), p_SendingViewTF BOOLEAN, p_SendDay INT, p_TalkIdx INT)
BEGIN
  SELECT Idx, MemberKey, MemberName, Phone, Sender, Message, MsgType, SendDate, Result, TalkStatus, TempCode
    FROM CO_SMS.talk_tran
   WHERE UserKey = p_UserKey AND ProgramCode = IFNULL(p_ProgramCode, 'GalnoZo') AND IFNULL(p_TalkIdx, 0) = 0 AND NOT CancelTF
     AND ((DATE_FORMAT(SendDate, '%Y%m') = p_SendDate AND (IFNULL(p_SendDay, 0) = 0 OR DAY(SendDate) = p_SendDay)
           AND (SendDate <= NOW() OR IFNULL(p_SendingViewTF, 1)))
          OR (IFNULL(p_SendingViewTF, 0) AND SendDate > NOW()))
     AND (IFNULL(p_MemberKey, 0) = 0 OR MemberKey = p_MemberKey)
     AND (IFNULL(p_Keyword, '') = '' OR MemberName LIKE CONCAT('%', p_Keyword, '%') OR Phone LIKE CONCAT('%', p_Keyword, '%')
          OR Message LIKE CONCAT('%', p_Keyword, '%'))
  UNION ALL
  SELECT Idx, MemberKey, MemberName, Phone, Sender, Message, MsgType, SendDate, Result, TalkStatus, TempCode
    FROM CO_SMS.talk_tran WHERE UserKey = p_UserKey AND Idx = p_TalkIdx
   ORDER BY SendDate DESC, Idx DESC;
END //

-- The talk was sent again as a text (ucSms '문자로 재전송'): marked, 1.
CREATE OR REPLACE PROCEDURE CO_SMS.SP_TALK_UPD_SMS_REPEAT(p_ProgramCode VARCHAR(30), p_UserKey INT, p_TalkIdx INT, p_SendDate VARCHAR(6))
BEGIN
  UPDATE CO_SMS.talk_tran SET SmsRepeatTF = 1, TalkStatus = '문자 재전송' WHERE Idx = p_TalkIdx AND UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

-- Vendor sends (sender-number auth code, notices to the owner, payment link): stored, not charged.
CREATE OR REPLACE PROCEDURE CO_SMS.SP_TRAN_SEND(p_Phone VARCHAR(20), p_Sender VARCHAR(20), p_Message VARCHAR(4000), p_SendDate DATETIME,
  p_ProgramCode VARCHAR(30), p_MsgMemo VARCHAR(100), p_UserName VARCHAR(50), p_UserKey INT, p_SendDiv VARCHAR(1), p_MmsFile VARCHAR(200))
BEGIN
  INSERT INTO CO_SMS.sms_tran (ProgramCode, UserKey, UserName, Phone, Sender, Message, SendDiv, file1, MsgMemo, SendDate)
  VALUES (IFNULL(p_ProgramCode, ''), IFNULL(p_UserKey, 0), IFNULL(p_UserName, ''), REPLACE(p_Phone, '-', ''), IFNULL(p_Sender, ''),
          p_Message, IFNULL(p_SendDiv, 'S'), IFNULL(p_MmsFile, ''), IFNULL(p_MsgMemo, ''), IFNULL(p_SendDate, NOW()));
  SELECT LAST_INSERT_ID() AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.SP_VMS_SEND(p_Phone VARCHAR(20), p_Sender VARCHAR(20), p_Message VARCHAR(4000), p_SendDate DATETIME,
  p_ProgramCode VARCHAR(30), p_MsgMemo VARCHAR(100), p_UserName VARCHAR(50), p_UserKey INT)
BEGIN
  CALL CO_SMS.SP_TRAN_SEND(p_Phone, p_Sender, p_Message, p_SendDate, p_ProgramCode, p_MsgMemo, p_UserName, p_UserKey, 'V', '');
END //

CREATE OR REPLACE PROCEDURE CO_SMS.SP_TALK_SEND_ADMIN(p_TempCode VARCHAR(30), p_Phone VARCHAR(20), p_Message VARCHAR(4000), p_Sender VARCHAR(20),
  p_ProjectKey INT, p_ButtonName VARCHAR(50), p_ButtonUrl VARCHAR(300), p_SendDate DATETIME)
BEGIN
  INSERT INTO CO_SMS.talk_tran (ProgramCode, ProjectKey, Phone, Sender, Message, TempCode, ButtonName, ButtonUrl, SendDate)
  VALUES ('ADMIN', IFNULL(p_ProjectKey, 0), REPLACE(p_Phone, '-', ''), IFNULL(p_Sender, ''), p_Message, IFNULL(p_TempCode, ''),
          IFNULL(p_ButtonName, ''), IFNULL(p_ButtonUrl, ''), IFNULL(p_SendDate, NOW()));
  SELECT LAST_INSERT_ID() AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.SP_TALK_SEND_AUTH(p_Phone VARCHAR(20), p_Sender VARCHAR(20), p_AuthNum VARCHAR(20), p_UserName VARCHAR(50),
  p_UserKey INT, p_ProjectKey INT)
BEGIN
  INSERT INTO CO_SMS.talk_tran (ProgramCode, ProjectKey, UserKey, MemberName, Phone, Sender, Message, TempCode, SendDate)
  VALUES ('ADMIN', IFNULL(p_ProjectKey, 0), IFNULL(p_UserKey, 0), IFNULL(p_UserName, ''), REPLACE(p_Phone, '-', ''), IFNULL(p_Sender, ''),
          CONCAT('인증번호 [', p_AuthNum, ']'), 'AUTH', NOW());
  SELECT LAST_INSERT_ID() AS Result;
END //

-- ---------------------------------------------------------------- fax
-- A job key for the file name the client uploads before the send.
CREATE OR REPLACE PROCEDURE CO_SMS_FAX.USP_Fax_Send_FOR_FileName(p_ProgramCode VARCHAR(30), p_CompanyKey INT, p_UserIdx INT,
  p_MemberIdx INT, p_MemberName VARCHAR(50))
BEGIN
  INSERT INTO CO_SMS_FAX.fax_tran (ProgramCode, UserKey, MemberKey, MemberName) VALUES (IFNULL(p_ProgramCode, 'GalnoZo'), p_CompanyKey, IFNULL(p_MemberIdx, 0), IFNULL(p_MemberName, ''));
  SELECT LAST_INSERT_ID() AS FaxIdx;
END //

-- The job is queued and charged: FaxIdx; -1 = balance too low or no such job.
CREATE OR REPLACE PROCEDURE galnozo.CS_SMS_FAX_SEND(p_UserKey INT, p_FaxIdx INT, p_FileName VARCHAR(200), p_FileNameReal VARCHAR(200),
  p_FaxNumber VARCHAR(20), p_Sender VARCHAR(20), p_FaxTitle VARCHAR(200), p_SendDate DATETIME)
BEGIN
  DECLARE vPrice, vCharged INT DEFAULT 0;
  SELECT fax INTO vPrice FROM galnozo.msg_price WHERE PriceKey = 1;
  IF EXISTS (SELECT 1 FROM CO_SMS_FAX.fax_tran WHERE FaxIdx = p_FaxIdx AND UserKey = p_UserKey AND SendDate IS NULL) THEN
    UPDATE galnozo.account SET SmsMoney = SmsMoney - vPrice WHERE UserKey = p_UserKey AND SmsMoney >= vPrice;
    SET vCharged = ROW_COUNT();
  END IF;
  IF vCharged > 0 THEN
    UPDATE CO_SMS_FAX.fax_tran SET FileName = IFNULL(p_FileName, ''), FileNameReal = IFNULL(p_FileNameReal, ''),
           Fax = REPLACE(p_FaxNumber, '-', ''), CallBack = REPLACE(IFNULL(p_Sender, ''), '-', ''), FaxTitle = IFNULL(p_FaxTitle, ''),
           SendDate = IFNULL(p_SendDate, NOW()), Rlst = '-', Price = vPrice
     WHERE FaxIdx = p_FaxIdx;
    SELECT p_FaxIdx AS Result;
  ELSE
    SELECT -1 AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_SMS_FAX_UPDATE_CANCEL(p_UserKey INT, p_FaxIdx INT)
BEGIN
  DECLARE vPrice INT DEFAULT NULL;
  SELECT Price INTO vPrice FROM CO_SMS_FAX.fax_tran WHERE FaxIdx = p_FaxIdx AND UserKey = p_UserKey AND Rlst = '-' AND NOT CancelTF;
  IF vPrice IS NOT NULL THEN
    UPDATE CO_SMS_FAX.fax_tran SET CancelTF = 1, Rlst = 'C' WHERE FaxIdx = p_FaxIdx;
    UPDATE galnozo.account SET SmsMoney = SmsMoney + vPrice WHERE UserKey = p_UserKey;
  END IF;
  SELECT IF(vPrice IS NULL, 0, 1) AS Result;
END //

-- Rlst '-' = queued (StateText in StatusColor), 'C' = cancelled (ResultText in ColorNumber); colours are ARGB.
CREATE OR REPLACE PROCEDURE CO_SMS_FAX.USP_Fax_SELECT_FOR_List(p_ProgramCode VARCHAR(30), p_CompanyKey INT, p_UserIdx INT,
  p_StartDate DATETIME, p_EndDate DATETIME, p_Keyword VARCHAR(100))
BEGIN
  SELECT FaxIdx, SendDate, MemberName, MemberKey, Fax, FaxTitle, Rlst, '대기' AS StateText, -14774017 AS StatusColor,
         IF(Rlst = 'C', '취소', '') AS ResultText, -8355712 AS ColorNumber, FileNameReal, CallBack, FileName AS TR_DOCNAME
    FROM CO_SMS_FAX.fax_tran
   WHERE UserKey = p_CompanyKey AND SendDate IS NOT NULL
     AND (p_StartDate IS NULL OR SendDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR SendDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_Keyword, '') = '' OR MemberName LIKE CONCAT('%', p_Keyword, '%') OR Fax LIKE CONCAT('%', p_Keyword, '%')
          OR FaxTitle LIKE CONCAT('%', p_Keyword, '%'))
   ORDER BY SendDate DESC, FaxIdx DESC;
END //

-- ---------------------------------------------------------------- sender numbers
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SENDERNUM_SELECT(p_UserKey INT, p_BlockTF INT, p_UseTF INT, p_SenderKey INT)
BEGIN
  SELECT SenderKey, SenderName, SenderNumber, AuthMethod, ValidCheckTF, ValidStatus, IFNULL(LimitDate, RegDate) AS LimitDate,
         UseTF, BlockTF, FakePreventTF, RegDate
    FROM galnozo.sender_number
   WHERE UserKey = p_UserKey AND (IFNULL(p_SenderKey, 0) = 0 OR SenderKey = p_SenderKey)
     AND (IFNULL(p_BlockTF, -1) = -1 OR BlockTF = p_BlockTF) AND (IFNULL(p_UseTF, -1) = -1 OR UseTF = p_UseTF)
   ORDER BY SenderKey;
END //

-- As frmConfigSenderNumAdd reads it: 0 = not registered; 1 = already this account's; -1 = a blocked number;
-- -2 = another account's.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SENDERNUM_SELECT_DUPLICHECK(p_UserKey INT, p_SenderNumber VARCHAR(20))
BEGIN
  DECLARE vNumber VARCHAR(20) DEFAULT REPLACE(p_SenderNumber, '-', '');
  SELECT CASE WHEN EXISTS (SELECT 1 FROM galnozo.sender_number WHERE SenderNumber = vNumber AND BlockTF) THEN -1
              WHEN EXISTS (SELECT 1 FROM galnozo.sender_number WHERE SenderNumber = vNumber AND UserKey = p_UserKey) THEN 1
              WHEN EXISTS (SELECT 1 FROM galnozo.sender_number WHERE SenderNumber = vNumber) THEN -2
              ELSE 0 END AS Result;
END //

-- Upsert. A new number is valid for a year and counts against SenderLimit (-1 when reached);
-- @ExpireModeTF on an existing one extends its validity by a year.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SENDERNUM_INSERT(p_UserKey INT, p_SenderKey INT, p_SenderName VARCHAR(50), p_SenderNumber VARCHAR(20),
  p_AuthMethod VARCHAR(10), p_ValidCheckTF BOOLEAN, p_ExpireModeTF BOOLEAN, p_UseTF BOOLEAN)
BEGIN
  IF IFNULL(p_SenderKey, 0) > 0 THEN
    UPDATE galnozo.sender_number
       SET SenderName = IFNULL(p_SenderName, ''), UseTF = IFNULL(p_UseTF, 1), ExpireModeTF = IFNULL(p_ExpireModeTF, 0),
           LimitDate = IF(IFNULL(p_ExpireModeTF, 0), GREATEST(IFNULL(LimitDate, CURDATE()), CURDATE()) + INTERVAL 1 YEAR, LimitDate)
     WHERE SenderKey = p_SenderKey AND UserKey = p_UserKey;
    SELECT IF(EXISTS (SELECT 1 FROM galnozo.sender_number WHERE SenderKey = p_SenderKey AND UserKey = p_UserKey), p_SenderKey, 0) AS Result;
  ELSEIF (SELECT COUNT(*) FROM galnozo.sender_number WHERE UserKey = p_UserKey) >= (SELECT SenderLimit FROM galnozo.account WHERE UserKey = p_UserKey) THEN
    SELECT -1 AS Result;
  ELSE
    -- A number another account held moves here (frmConfigSenderNumAdd warns of it).
    DELETE FROM galnozo.sender_number WHERE SenderNumber = REPLACE(p_SenderNumber, '-', '') AND UserKey <> p_UserKey AND NOT BlockTF;
    INSERT INTO galnozo.sender_number (UserKey, SenderName, SenderNumber, AuthMethod, ValidCheckTF, ExpireModeTF, UseTF, LimitDate)
    VALUES (p_UserKey, IFNULL(p_SenderName, ''), REPLACE(p_SenderNumber, '-', ''), IFNULL(p_AuthMethod, ''), IFNULL(p_ValidCheckTF, 0),
            0, IFNULL(p_UseTF, 1), CURDATE() + INTERVAL 1 YEAR);
    SELECT LAST_INSERT_ID() AS Result;
  END IF;
END //

-- 1 = deleted; -1 = registered by identity verification, kept.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SENDERNUM_DELETE(p_UserKey INT, p_SenderKey INT)
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.sender_number WHERE SenderKey = p_SenderKey AND UserKey = p_UserKey AND AuthMethod = 'NAME') THEN
    SELECT -1 AS Result;
  ELSE
    DELETE FROM galnozo.sender_number WHERE SenderKey = p_SenderKey AND UserKey = p_UserKey;
    SELECT ROW_COUNT() AS Result;
  END IF;
END //

-- Documents submitted: checked by the vendor (REQ) before ValidCheckTF is set.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SENDERNUM_UPDATE_VALID(p_UserKey INT, p_SenderKey INT)
BEGIN
  UPDATE galnozo.sender_number SET ValidStatus = 'REQ' WHERE SenderKey = p_SenderKey AND UserKey = p_UserKey AND NOT ValidCheckTF;
  SELECT ROW_COUNT() AS Result;
END //

-- Fake-sender prevention of a number, for every account that holds it.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SENDERNUM_UPDATE_FAKE(p_SenderNumber VARCHAR(20), p_FakePreventTF BOOLEAN)
BEGIN
  UPDATE galnozo.sender_number SET FakePreventTF = IFNULL(p_FakePreventTF, 0) WHERE SenderNumber = REPLACE(p_SenderNumber, '-', '');
  SELECT ROW_COUNT() AS Result;
END //

-- A number registered by identity verification in the last 10 minutes (polled by frmNameAuthWaiting).
CREATE OR REPLACE PROCEDURE PJ_Tinkle.CS_USER_SENDERNUM_SELECT_NEW(p_UserKey INT)
BEGIN
  SELECT SenderKey, ValidCheckTF FROM galnozo.sender_number
   WHERE UserKey = p_UserKey AND AuthMethod = 'NAME' AND RegDate >= NOW() - INTERVAL 10 MINUTE
   ORDER BY SenderKey DESC LIMIT 1;
END //

-- ---------------------------------------------------------------- Kakao channel and templates
-- No row while the account has no channel: frmConfigMessage.update_kakao offers registration only then.
-- (Replaces the first version in procs.sql, which answered a row for every account.)
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KAKAO_SELECT(p_UserKey INT)
BEGIN
  SELECT SenderKey, YellowID, TalkTemplateAddTF FROM galnozo.tenant_settings WHERE UserKey = p_UserKey AND SenderKey <> '';
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_KAKAOCHANNEL_SELECT(p_ChannelId VARCHAR(50))
BEGIN
  SELECT SenderKey FROM CO_CALROFEN.kakao_channel WHERE ChannelId = p_ChannelId;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KAKAO_INSERT(p_UserKey INT, p_YellowId VARCHAR(50), p_SenderKey VARCHAR(100))
BEGIN
  UPDATE galnozo.tenant_settings SET YellowID = p_YellowId, SenderKey = p_SenderKey WHERE UserKey = p_UserKey;
  INSERT IGNORE INTO CO_CALROFEN.kakao_channel (ChannelId, SenderKey) VALUES (p_YellowId, p_SenderKey);
  SELECT IF(EXISTS (SELECT 1 FROM galnozo.tenant_settings WHERE UserKey = p_UserKey), 1, 0) AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KAKAO_DELETE(p_UserKey INT)
BEGIN
  UPDATE galnozo.tenant_settings SET YellowID = '', SenderKey = '' WHERE UserKey = p_UserKey;
  SELECT IF(EXISTS (SELECT 1 FROM galnozo.tenant_settings WHERE UserKey = p_UserKey), 1, 0) AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_TEMPLATE_SELECT(p_UserKey INT, p_TempKey INT)
BEGIN
  SELECT TempKey, TempCode, TempName, TempStatus, TempMessage, ButtonName, ButtonLink, CommentContents, RegDate
    FROM galnozo.talk_template
   WHERE UserKey = p_UserKey AND (IFNULL(p_TempKey, 0) = 0 OR TempKey = p_TempKey)
   ORDER BY SortOrder, TempKey;
END //

-- Templates a message can use: the approved ones of the account and the common ones.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_TEMPLATE_SELECT_COM(p_UserKey INT, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT TempKey, TempCode, TempName, TempMessage, ButtonName, ButtonLink
    FROM galnozo.talk_template
   WHERE UserKey IN (0, p_UserKey) AND TempStatus = 'COM'
     AND (IFNULL(p_SearchKeyword, '') = '' OR TempName LIKE CONCAT('%', p_SearchKeyword, '%') OR TempMessage LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY UserKey DESC, SortOrder, TempKey;
END //

-- A new template (REG, awaiting inspection): TempKey and TempCode; -1 = the name is taken.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_TEMPLATE_INSERT(p_UserKey INT, p_TempName VARCHAR(100), p_TempMessage VARCHAR(2000),
  p_ButtonName VARCHAR(50), p_ButtonLink VARCHAR(300))
BEGIN
  DECLARE vKey INT;
  IF EXISTS (SELECT 1 FROM galnozo.talk_template WHERE UserKey = p_UserKey AND TempName = p_TempName) THEN
    SELECT -1 AS TempKey, '' AS TempCode;
  ELSE
    INSERT INTO galnozo.talk_template (UserKey, TempCode, TempName, TempMessage, ButtonName, ButtonLink, SortOrder)
    VALUES (p_UserKey, UUID_SHORT(), p_TempName, p_TempMessage, IFNULL(p_ButtonName, ''), IFNULL(p_ButtonLink, ''),
            (SELECT IFNULL(MAX(t.SortOrder), 0) + 1 FROM galnozo.talk_template t WHERE t.UserKey = p_UserKey));
    SET vKey = LAST_INSERT_ID();
    UPDATE galnozo.talk_template SET TempCode = CONCAT('U', p_UserKey, 'T', vKey) WHERE TempKey = vKey;
    SELECT vKey AS TempKey, CONCAT('U', p_UserKey, 'T', vKey) AS TempCode;
  END IF;
END //

-- A changed template goes back to inspection (REG): its key; 0 when not found.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_TEMPLATE_UPDATE(p_UserKey INT, p_TempKey INT, p_TempMessage VARCHAR(2000),
  p_ButtonName VARCHAR(50), p_ButtonLink VARCHAR(300))
BEGIN
  UPDATE galnozo.talk_template SET TempMessage = p_TempMessage, ButtonName = IFNULL(p_ButtonName, ''), ButtonLink = IFNULL(p_ButtonLink, ''),
         TempStatus = 'REG'
   WHERE TempKey = p_TempKey AND UserKey = p_UserKey;
  SELECT IF(ROW_COUNT() > 0, p_TempKey, 0) AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_TEMPLATE_DELETE(p_UserKey INT, p_TempKey INT)
BEGIN
  DELETE FROM galnozo.talk_template WHERE TempKey = p_TempKey AND UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_TEMPLATE_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  DECLARE v1, v2 INT;
  SELECT SortOrder INTO v1 FROM galnozo.talk_template WHERE TempKey = p_Key1 AND UserKey = p_UserKey;
  SELECT SortOrder INTO v2 FROM galnozo.talk_template WHERE TempKey = p_Key2 AND UserKey = p_UserKey;
  IF v1 IS NOT NULL AND v2 IS NOT NULL THEN
    UPDATE galnozo.talk_template SET SortOrder = IF(TempKey = p_Key1, v2, v1) WHERE TempKey IN (p_Key1, p_Key2) AND UserKey = p_UserKey;
  END IF;
  SELECT IF(v1 IS NULL OR v2 IS NULL, 0, 1) AS Result;
END //

-- The inspection state and last comment the agency reported, kept on the template and logged.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_TEMPLATE_COMMENT_INSERT(p_UserKey INT, p_TempKey INT, p_TempStatus VARCHAR(3),
  p_CommentId VARCHAR(50), p_CommentUserName VARCHAR(50), p_CommentStatus VARCHAR(20), p_CommentContents VARCHAR(2000), p_CreateDate VARCHAR(30))
BEGIN
  UPDATE galnozo.talk_template SET TempStatus = IFNULL(p_TempStatus, TempStatus),
         CommentContents = IF(IFNULL(p_CommentContents, '') = '', CommentContents, p_CommentContents)
   WHERE TempKey = p_TempKey AND UserKey = p_UserKey;
  INSERT INTO galnozo.talk_template_comment (UserKey, TempKey, TempStatus, CommentId, CommentUserName, CommentStatus, CommentContents, CreateDate)
  VALUES (p_UserKey, p_TempKey, IFNULL(p_TempStatus, ''), IFNULL(p_CommentId, ''), IFNULL(p_CommentUserName, ''), IFNULL(p_CommentStatus, ''),
          IFNULL(p_CommentContents, ''), IFNULL(p_CreateDate, ''));
  SELECT LAST_INSERT_ID() AS Result;
END //

-- ---------------------------------------------------------------- automatic messages, saved messages, push settings
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOSMS_INSERT(p_UserKey INT, p_SmsType INT, p_UseTF BOOLEAN, p_SmsMessage VARCHAR(2000),
  p_Sender VARCHAR(20), p_SendTime INT, p_LmsTF BOOLEAN)
BEGIN
  INSERT INTO galnozo.auto_sms (UserKey, SmsType, UseTF, SmsMessage, Sender, SendTime, LmsTF)
  VALUES (p_UserKey, p_SmsType, IFNULL(p_UseTF, 0), IFNULL(p_SmsMessage, ''), REPLACE(IFNULL(p_Sender, ''), '-', ''), IFNULL(p_SendTime, 0), IFNULL(p_LmsTF, 0))
  ON DUPLICATE KEY UPDATE UseTF = VALUES(UseTF), SmsMessage = VALUES(SmsMessage), Sender = VALUES(Sender),
                          SendTime = VALUES(SendTime), LmsTF = VALUES(LmsTF);
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_SELECT(p_UserKey INT, p_TalkType INT)
BEGIN
  SELECT t.TalkType, t.TalkTypeName, t.TalkTypeDesc, t.DefaultMessage, t.ValidTF, IFNULL(a.UseTF, FALSE) AS UseTF,
         IFNULL(a.Sender, '') AS Sender, IFNULL(a.SendTime, 0) AS SendTime, IFNULL(a.RealTimeSendTF, FALSE) AS RealTimeSendTF,
         IFNULL(a.TempKey, 0) AS TempKey, IFNULL(m.TempMessage, '') AS TempMessage
    FROM galnozo.talk_type t
    LEFT JOIN galnozo.auto_talk a ON a.TalkType = t.TalkType AND a.UserKey = p_UserKey
    LEFT JOIN galnozo.talk_template m ON m.TempKey = a.TempKey
   WHERE p_TalkType IS NULL OR t.TalkType = p_TalkType
   ORDER BY t.TalkType;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOTALK_INSERT(p_UserKey INT, p_TalkType INT, p_UseTF BOOLEAN, p_Receiver INT,
  p_Sender VARCHAR(20), p_SendTime INT, p_TempKey INT)
BEGIN
  INSERT INTO galnozo.auto_talk (UserKey, TalkType, UseTF, Receiver, Sender, SendTime, TempKey)
  VALUES (p_UserKey, p_TalkType, IFNULL(p_UseTF, 0), IFNULL(p_Receiver, 0), REPLACE(IFNULL(p_Sender, ''), '-', ''), IFNULL(p_SendTime, 0), IFNULL(p_TempKey, 0))
  ON DUPLICATE KEY UPDATE UseTF = VALUES(UseTF), Receiver = VALUES(Receiver), Sender = VALUES(Sender),
                          SendTime = VALUES(SendTime), TempKey = VALUES(TempKey);
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOSMS_SAVED_SELECT(p_UserKey INT, p_MessageKey INT, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT MessageKey, MessageText, RegDate FROM galnozo.saved_message
   WHERE UserKey = p_UserKey AND (IFNULL(p_MessageKey, 0) = 0 OR MessageKey = p_MessageKey)
     AND (IFNULL(p_SearchKeyword, '') = '' OR MessageText LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY MessageKey DESC;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOSMS_SAVED_INSERT(p_UserKey INT, p_MessageKey INT, p_MessageText VARCHAR(2000))
BEGIN
  IF IFNULL(p_MessageKey, 0) > 0 THEN
    UPDATE galnozo.saved_message SET MessageText = p_MessageText WHERE MessageKey = p_MessageKey AND UserKey = p_UserKey;
    SELECT IF(EXISTS (SELECT 1 FROM galnozo.saved_message WHERE MessageKey = p_MessageKey AND UserKey = p_UserKey), p_MessageKey, 0) AS Result;
  ELSE
    INSERT INTO galnozo.saved_message (UserKey, MessageText) VALUES (p_UserKey, p_MessageText);
    SELECT LAST_INSERT_ID() AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOSMS_SAVED_DELETE(p_UserKey INT, p_MessageKey INT)
BEGIN
  DELETE FROM galnozo.saved_message WHERE MessageKey = p_MessageKey AND UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOPUSH_UPDATE(p_UserKey INT, p_PushLoginTF INT, p_PushNewMemTF INT, p_PushPaymentTF INT,
  p_PushAttendTF INT, p_PushDelayTF INT)
BEGIN
  UPDATE galnozo.tenant_settings SET PushLoginTF = IFNULL(p_PushLoginTF, 0), PushNewMemTF = IFNULL(p_PushNewMemTF, 0),
         PushPaymentTF = IFNULL(p_PushPaymentTF, 0), PushNewAttendTF = IFNULL(p_PushAttendTF, 0), PushDelayTF = IFNULL(p_PushDelayTF, 0)
   WHERE UserKey = p_UserKey;
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ETCINFO_UPDATE_EVENTSMS(p_UserKey INT, p_SmsEventTF BOOLEAN)
BEGIN
  UPDATE galnozo.account SET SmsEventTF = IFNULL(p_SmsEventTF, 0), SmsEventDate = NOW() WHERE UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_080DENY_SELECT(p_UserKey INT, p_LoginUserKey INT, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT d.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, IFNULL(g.GroupName, '') AS GroupName,
         IFNULL(g.GroupBackColor, -1) AS GroupBackColor, d.Mobile, d.SmsMessage, d.SendDate, d.DenyDate
    FROM galnozo.member_080deny d
    JOIN galnozo.member m ON m.MemberKey = d.MemberKey AND m.UserKey = d.UserKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE d.UserKey = p_UserKey
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR d.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY d.DenyDate DESC;
END //

-- ---------------------------------------------------------------- the account's balance, prices, spam/phishing/advert counters
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_USEINFO_SELECT(p_UserKey INT)
BEGIN
  SELECT (SELECT COUNT(*) FROM galnozo.member m WHERE m.UserKey = a.UserKey AND NOT m.DeleteTF) AS MemberCount,
         a.MemberLimit, a.SmsMoney, a.SpamWarnTF, a.SpamBlockTF, p.talk, p.talkF, p.sms, p.lms, p.mms
    FROM galnozo.account a JOIN galnozo.msg_price p ON p.PriceKey = 1
   WHERE a.UserKey = p_UserKey;
END //

-- One more phishing-looking message: the account's count so far.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_UPDATE_FISHINGMSG(p_UserKey INT, p_FishingMsgText VARCHAR(4000))
BEGIN
  UPDATE galnozo.account SET FishingMsgCount = FishingMsgCount + 1 WHERE UserKey = p_UserKey;
  SELECT FishingMsgCount FROM galnozo.account WHERE UserKey = p_UserKey;
END //

-- Sending stops (SpamBlockTF) for an account not on the white list.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_UPDATE_AUTO_BLOCK(p_UserKey INT)
BEGIN
  UPDATE galnozo.account SET SpamBlockTF = 1 WHERE UserKey = p_UserKey AND NOT WhiteTF;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_UPDATE_ADVERMSG(p_UserKey INT)
BEGIN
  UPDATE galnozo.account SET AdverMsgTF = 1, AdverMsgSendCount = AdverMsgSendCount + 1, AdverMsgLastSendDate = NOW() WHERE UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MANAGE_SELECT(p_UserKey INT)
BEGIN
  SELECT AdverMsgTF, AdverMsgSendCount, AdverMsgLastSendDate, FishingMsgCount, SpamWarnTF, SpamBlockTF, WhiteTF
    FROM galnozo.account WHERE UserKey = p_UserKey;
END //

-- Vendor spam check: how many phishing words, combination words and stock-tip words the text holds.
-- A sender number listed as a reported spam sender: -1, else 0 (frmConfigSenderNumAdd).
CREATE OR REPLACE PROCEDURE CO_SMS.CS_SPAM_NUMBER_CHECK(p_PhoneNumber VARCHAR(20))
BEGIN
  SELECT IF(EXISTS (SELECT 1 FROM CO_SMS.spam_number WHERE PhoneNumber = REPLACE(IFNULL(p_PhoneNumber, ''), '-', '')), -1, 0) AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_SPAM_KEYWORD_CHECK(p_Message VARCHAR(4000))
BEGIN
  SELECT IFNULL(SUM(Kind = 'SPAM'), 0) AS SpamCnt, IFNULL(SUM(Kind = 'COMBI'), 0) AS SpamCombiCnt, IFNULL(SUM(Kind = 'STOCK'), 0) AS StockCnt
    FROM CO_CALROFEN.spam_keyword WHERE INSTR(IFNULL(p_Message, ''), Word) > 0;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_SPAM_MESSAGE_INSERT(p_ProjectKey INT, p_UserKey INT, p_MsgDiv VARCHAR(20), p_MsgText VARCHAR(4000),
  p_Sender VARCHAR(20), p_RcvCount INT)
BEGIN
  INSERT INTO CO_CALROFEN.spam_message (ProjectKey, UserKey, MsgDiv, MsgText, Sender, RcvCount)
  VALUES (IFNULL(p_ProjectKey, 0), p_UserKey, IFNULL(p_MsgDiv, ''), IFNULL(p_MsgText, ''), IFNULL(p_Sender, ''), IFNULL(p_RcvCount, 0));
  SELECT LAST_INSERT_ID() AS Result;
END //

-- ---------------------------------------------------------------- push and notifications (CO_NOTIFY)
CREATE OR REPLACE PROCEDURE CO_NOTIFY.CS_PUSH_INSERT(p_UserMobile VARCHAR(20), p_PushTitle VARCHAR(200), p_PushMessage VARCHAR(4000),
  p_PushData VARCHAR(4000), p_SendTF BOOLEAN)
BEGIN
  INSERT INTO CO_NOTIFY.push_queue (UserMobile, PushTitle, PushMessage, PushData, SendTF)
  VALUES (p_UserMobile, IFNULL(p_PushTitle, ''), IFNULL(p_PushMessage, ''), IFNULL(p_PushData, ''), IFNULL(p_SendTF, 0));
  SELECT LAST_INSERT_ID() AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_NOTIFY.CS_NOTIFY_INSERT_DUMMY(p_ProjectKey INT, p_UserKey INT)
BEGIN
  INSERT INTO CO_NOTIFY.notify (ProjectKey, UserKey, DateKey, NotifyType) VALUES (p_ProjectKey, p_UserKey, DATE_FORMAT(NOW(), '%Y%m%d'), 'DUMMY');
  SELECT LAST_INSERT_ID() AS NotifyKey;
END //

CREATE OR REPLACE PROCEDURE CO_NOTIFY.CS_NOTIFY_SELECT_NEW(p_ProjectKey INT, p_UserKey INT, p_DateKey INT, p_NotifyKey INT)
BEGIN
  SELECT NotifyKey, NotifyType, NotifyDataKey1 FROM CO_NOTIFY.notify
   WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey AND DateKey = p_DateKey AND NotifyKey > IFNULL(p_NotifyKey, 0)
     AND NotifyType IN ('ATTEND', 'MEMREG')
   ORDER BY NotifyKey;
END //

-- ---------------------------------------------------------------- SMS credit purchase (billing: stays unpaid)
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_PAY_INSERT(p_ProjectKey INT, p_UserKey INT, p_PayDiv VARCHAR(20), p_PayOption VARCHAR(50),
  p_ReqPrice INT, p_ReqMethod VARCHAR(20), p_UserName VARCHAR(50), p_UserMobile VARCHAR(20), p_UserEmail VARCHAR(100), p_LimitIdx INT,
  p_TaxReqTF BOOLEAN, p_CashReqTF BOOLEAN, p_CashReceiptUse INT, p_CashNumber VARCHAR(20))
BEGIN
  INSERT INTO CO_CALROFEN.pay (ProjectKey, UserKey, PayDiv, PayOption, ReqPrice, ReqMethod, UserName, UserMobile, UserEmail, LimitIdx,
                               TaxReqTF, CashReqTF, CashReceiptUse, CashNumber)
  VALUES (p_ProjectKey, p_UserKey, IFNULL(p_PayDiv, ''), IFNULL(p_PayOption, ''), p_ReqPrice, IFNULL(p_ReqMethod, ''), IFNULL(p_UserName, ''),
          IFNULL(p_UserMobile, ''), IFNULL(p_UserEmail, ''), IFNULL(p_LimitIdx, 0), IFNULL(p_TaxReqTF, 0), IFNULL(p_CashReqTF, 0),
          IFNULL(p_CashReceiptUse, 0), IFNULL(p_CashNumber, ''));
  SELECT LAST_INSERT_ID() AS PayKey;
END //

-- >0 only once the payment is marked paid, which the stand-in never does.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_PAY_SELECT_PAYCHECK(p_ProjectKey INT, p_PayKey INT)
BEGIN
  SELECT IFNULL((SELECT IF(PayTF AND NOT CancelTF, PayKey, 0) FROM CO_CALROFEN.pay WHERE PayKey = p_PayKey AND ProjectKey = p_ProjectKey), 0) AS PayCheck;
END //

-- A deposit-confirmation request, waiting for the vendor (never confirmed here).
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BANKING_REQ_INSERT(p_ProjectKey INT, p_UserKey INT, p_UserName VARCHAR(50), p_UserMobile VARCHAR(20),
  p_BankingName VARCHAR(50), p_BankingPrice INT, p_BankingDate VARCHAR(30))
BEGIN
  INSERT INTO CO_CALROFEN.banking_req (ProjectKey, UserKey, UserName, UserMobile, BankingName, BankingPrice, BankingDate)
  VALUES (p_ProjectKey, p_UserKey, IFNULL(p_UserName, ''), IFNULL(p_UserMobile, ''), IFNULL(p_BankingName, ''), p_BankingPrice, IFNULL(p_BankingDate, ''));
  SELECT LAST_INSERT_ID() AS Result;
END //

-- ---------------------------------------------------------------- outside gateways (called by Gateways.vb)
-- Each answers one page: its first column is the body. Query fields arrive as parameters p_<field>.

-- ARS voice authentication: the call is recorded, not made; FWD_OK as the client checks.
CREATE OR REPLACE PROCEDURE CO_SMS.GW_ARS_ArsRequest(p_AuthPhone VARCHAR(20), p_AuthNum VARCHAR(20))
BEGIN
  IF IFNULL(p_AuthPhone, '') REGEXP '^0[0-9]{8,10}$' AND IFNULL(p_AuthNum, '') <> '' THEN
    INSERT INTO CO_SMS.ars_call (AuthPhone, AuthNum) VALUES (p_AuthPhone, p_AuthNum);
    SELECT 'FWD_OK' AS body;
  ELSE
    SELECT 'FWD_FAIL' AS body;
  END IF;
END //

-- FCM: the push is stored, not delivered.
CREATE OR REPLACE PROCEDURE CO_SMS.GW_FCM_send(p_Body TEXT)
BEGIN
  INSERT INTO CO_SMS.fcm_push (Body) VALUES (IFNULL(p_Body, ''));
  SELECT JSON_OBJECT('multicast_id', LAST_INSERT_ID(), 'success', JSON_LENGTH(IFNULL(JSON_EXTRACT(p_Body, '$.registration_ids'), '[]')),
                     'failure', 0) AS body;
END //

-- Kakao agency API (BizTalk): {code, message, data}, code "200" = OK.
CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_CategorySearch()
BEGIN
  SELECT JSON_OBJECT('code', '200', 'message', '', 'data',
                     (SELECT JSON_ARRAYAGG(JSON_OBJECT('code', code, 'name', name)) FROM CO_SMS.kakao_category)) AS body;
END //

-- A token for the channel, "sent" to the phone as a Kakao message (stored in talk_tran as every message is).
CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_SenderCreate(p_channelId VARCHAR(50), p_phoneNumber VARCHAR(20), p_categoryCode VARCHAR(20))
BEGIN
  DECLARE vToken VARCHAR(6) DEFAULT LPAD(FLOOR(RAND() * 1000000), 6, '0');
  IF IFNULL(p_channelId, '') = '' OR IFNULL(p_phoneNumber, '') = '' THEN
    SELECT JSON_OBJECT('code', '400', 'message', '채널 아이디와 전화번호를 확인하여 주세요.') AS body;
  ELSE
    INSERT INTO CO_SMS.kakao_sender (channelId, phoneNumber, categoryCode, token) VALUES (p_channelId, p_phoneNumber, IFNULL(p_categoryCode, ''), vToken)
    ON DUPLICATE KEY UPDATE phoneNumber = VALUES(phoneNumber), categoryCode = VALUES(categoryCode), token = VALUES(token);
    INSERT INTO CO_SMS.talk_tran (ProgramCode, Phone, Message, TempCode, SendDate)
    VALUES ('KAKAO', REPLACE(p_phoneNumber, '-', ''), CONCAT('카카오톡채널 ', p_channelId, ' 인증 토큰 [', vToken, ']'), 'TOKEN', NOW());
    SELECT JSON_OBJECT('code', '200', 'message', '') AS body;
  END IF;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_RegisterToken(p_channelId VARCHAR(50), p_token VARCHAR(20))
BEGIN
  UPDATE CO_SMS.kakao_sender SET status = 'A', senderKey = IF(senderKey = '', MD5(CONCAT(channelId, NOW(6))), senderKey)
   WHERE channelId IN (p_channelId, CONCAT('@', p_channelId)) AND token = p_token AND token <> '';
  IF ROW_COUNT() > 0 THEN
    SELECT JSON_OBJECT('code', '200', 'message', '', 'data', JSON_OBJECT('senderKey', senderKey, 'status', status)) AS body
      FROM CO_SMS.kakao_sender WHERE channelId IN (p_channelId, CONCAT('@', p_channelId)) AND token = p_token LIMIT 1;
  ELSE
    SELECT JSON_OBJECT('code', '508', 'message', '인증 토큰이 일치하지 않습니다.') AS body;
  END IF;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_RegisterGroup(p_senderKey VARCHAR(60))
BEGIN
  DECLARE vGroup BOOLEAN DEFAULT NULL;
  SELECT groupTF INTO vGroup FROM CO_SMS.kakao_sender WHERE senderKey = p_senderKey AND senderKey <> '';
  UPDATE CO_SMS.kakao_sender SET groupTF = 1 WHERE senderKey = p_senderKey AND senderKey <> '';
  SELECT CASE WHEN vGroup IS NULL THEN JSON_OBJECT('code', '404', 'message', '발신프로필을 찾을 수 없습니다.')
              WHEN vGroup THEN JSON_OBJECT('code', '509', 'message', '이미 그룹에 등록된 발신프로필입니다.')
              ELSE JSON_OBJECT('code', '200', 'message', '') END AS body;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_SenderSearch(p_senderKey VARCHAR(60))
BEGIN
  IF EXISTS (SELECT 1 FROM CO_SMS.kakao_sender WHERE senderKey = p_senderKey AND senderKey <> '') THEN
    SELECT JSON_OBJECT('code', '200', 'message', '', 'data',
                       JSON_OBJECT('senderKey', senderKey, 'uuid', channelId, 'categoryCode', categoryCode, 'status', status)) AS body
      FROM CO_SMS.kakao_sender WHERE senderKey = p_senderKey;
  ELSE
    SELECT JSON_OBJECT('code', '404', 'message', '발신프로필을 찾을 수 없습니다.') AS body;
  END IF;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_SenderDelete(p_channelId VARCHAR(50), p_senderKey VARCHAR(60))
BEGIN
  DELETE FROM CO_SMS.kakao_sender WHERE senderKey = p_senderKey AND senderKey <> '';
  SELECT IF(ROW_COUNT() > 0, JSON_OBJECT('code', '200', 'message', ''), JSON_OBJECT('code', '902', 'message', '삭제된 발신프로필입니다.')) AS body;
END //

-- Templates of a sender profile; a new or changed one waits for inspection (REG).
CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_TemplateSearch(p_senderKey VARCHAR(60), p_templateCode VARCHAR(30))
BEGIN
  IF EXISTS (SELECT 1 FROM CO_SMS.kakao_template WHERE senderKey = p_senderKey AND templateCode = p_templateCode) THEN
    SELECT JSON_OBJECT('code', '200', 'message', '', 'data',
                       JSON_OBJECT('senderKey', senderKey, 'templateCode', templateCode, 'templateName', templateName,
                                   'templateContent', templateContent, 'inspectionStatus', inspectionStatus, 'commentsList', JSON_ARRAY())) AS body
      FROM CO_SMS.kakao_template WHERE senderKey = p_senderKey AND templateCode = p_templateCode;
  ELSE
    SELECT JSON_OBJECT('code', '404', 'message', '템플릿을 찾을 수 없습니다.') AS body;
  END IF;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_TemplateCreate(p_senderKey VARCHAR(60), p_templateCode VARCHAR(30), p_templateName VARCHAR(100),
  p_templateContent VARCHAR(2000), p_buttonName VARCHAR(50), p_buttonUrl VARCHAR(300))
BEGIN
  IF NOT EXISTS (SELECT 1 FROM CO_SMS.kakao_sender WHERE senderKey = p_senderKey AND senderKey <> '' AND status = 'A') THEN
    SELECT JSON_OBJECT('code', '404', 'message', '발신프로필을 찾을 수 없습니다.') AS body;
  ELSEIF EXISTS (SELECT 1 FROM CO_SMS.kakao_template WHERE senderKey = p_senderKey AND templateCode = p_templateCode) THEN
    SELECT JSON_OBJECT('code', '510', 'message', '이미 등록된 템플릿 코드입니다.') AS body;
  ELSE
    INSERT INTO CO_SMS.kakao_template (senderKey, templateCode, templateName, templateContent, buttonName, buttonUrl)
    VALUES (p_senderKey, p_templateCode, IFNULL(p_templateName, ''), IFNULL(p_templateContent, ''), IFNULL(p_buttonName, ''), IFNULL(p_buttonUrl, ''));
    SELECT JSON_OBJECT('code', '200', 'message', '') AS body;
  END IF;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_TemplateUpdate(p_senderKey VARCHAR(60), p_templateCode VARCHAR(30), p_templateName VARCHAR(100),
  p_templateContent VARCHAR(2000), p_buttonName VARCHAR(50), p_buttonUrl VARCHAR(300))
BEGIN
  UPDATE CO_SMS.kakao_template SET templateName = IFNULL(p_templateName, templateName), templateContent = IFNULL(p_templateContent, ''),
         buttonName = IFNULL(p_buttonName, ''), buttonUrl = IFNULL(p_buttonUrl, ''), inspectionStatus = 'REG'
   WHERE senderKey = p_senderKey AND templateCode = p_templateCode AND inspectionStatus IN ('REG', 'REJ');
  SELECT IF(ROW_COUNT() > 0, JSON_OBJECT('code', '200', 'message', ''),
            JSON_OBJECT('code', '404', 'message', '수정할 수 있는 템플릿이 아닙니다.')) AS body;
END //

CREATE OR REPLACE PROCEDURE CO_SMS.GW_KAKAO_TemplateDelete(p_senderKey VARCHAR(60), p_templateCode VARCHAR(30))
BEGIN
  DELETE FROM CO_SMS.kakao_template WHERE senderKey = p_senderKey AND templateCode = p_templateCode;
  SELECT IF(ROW_COUNT() > 0, JSON_OBJECT('code', '200', 'message', ''), JSON_OBJECT('code', '404', 'message', '템플릿을 찾을 수 없습니다.')) AS body;
END //

DELIMITER ;
