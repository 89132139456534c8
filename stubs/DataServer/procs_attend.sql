-- Stand-in procedures for attendance (check-in at the kiosk, the card reader and by hand), lockers,
-- sportswear, coaching, body composition and reservations, the settings the kiosk forms read and the
-- set-up lists these jobs use (locker banks, wear kinds, coaching templates, reservation rooms and
-- slots). Tables in schema_attend.sql; members and programs are schema.sql's,
-- their status functions procs_members.sql's, the message queue procs_sms.sql's.
-- As in procs.sql: parameter p_X is the request's field X, NULL when the request left it out.
-- A program is valid today when it has started and procs_members.sql's fnProgramStatus finds it
-- running (진행: not ended, refunded, handed on or paused, and a count left unless unlimited).

DELIMITER //

CREATE OR REPLACE FUNCTION galnozo.fnProgramValid(p_ProgramKey INT) RETURNS BOOLEAN READS SQL DATA
BEGIN
  RETURN EXISTS (SELECT 1 FROM galnozo.member_program p WHERE p.ProgramKey = p_ProgramKey AND DATE(p.StartDate) <= CURDATE()
                    AND galnozo.fnProgramStatus(p.ProgramKey) = '진행');
END //

-- The account's automatic entry / exit message (kinds 11 / 12) to the member, queued as the message
-- procedures queue them (procs_sms.sql), when the account uses it.
CREATE OR REPLACE PROCEDURE galnozo.sbAttendSms(p_UserKey INT, p_MemberKey INT, p_AttendType INT, p_AttendDate DATETIME)
BEGIN
  DECLARE vResult INT DEFAULT 0;
  DECLARE vMessage VARCHAR(4000);
  DECLARE vSender VARCHAR(20);
  DECLARE vLms BOOLEAN;
  DECLARE vName, vMobile VARCHAR(50);
  DECLARE CONTINUE HANDLER FOR NOT FOUND BEGIN END;
  SELECT SmsMessage, Sender, LmsTF INTO vMessage, vSender, vLms FROM galnozo.auto_sms
   WHERE UserKey = p_UserKey AND SmsType = IF(p_AttendType = 1, 12, 11) AND UseTF;
  SELECT MemberName, Mobile INTO vName, vMobile FROM galnozo.member WHERE MemberKey = p_MemberKey AND UserKey = p_UserKey AND SmsTF;
  IF vMessage IS NOT NULL AND vMobile IS NOT NULL THEN
    SET vMessage = REPLACE(REPLACE(REPLACE(REPLACE(vMessage, '#MemberName#', vName),
                     '#CompanyTitle#', (SELECT CompanyTitle FROM galnozo.account WHERE UserKey = p_UserKey)),
                     '#Date#', DATE_FORMAT(p_AttendDate, '%Y-%m-%d')), '#Time#', DATE_FORMAT(p_AttendDate, '%H:%i'));
    CALL galnozo.sms_enqueue(p_UserKey, vMobile, vSender, vMessage, IF(vLms, 'M', 'S'), NOW(), p_MemberKey, vName, '', vResult);
  END IF;
END //

-- ---------------------------------------------------------------- settings the kiosk forms read
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ATTEND_SELECT(p_UserKey INT)
BEGIN
  INSERT IGNORE INTO galnozo.attend_settings (UserKey, KioskTitle) SELECT UserKey, CompanyTitle FROM galnozo.account WHERE UserKey = p_UserKey;
  SELECT s.VoiceIn, s.VoiceOut, s.VoiceNoResult, s.VoiceOver, s.AttendInName, s.AttendOutName, s.AttendPoint, s.HomePoint,
         IFNULL(t.AttendEndMemberTF, TRUE) AS AttendEndMemberTF, s.AttendOnePerDayCheckTF, s.AttendReturnCheckTF,
         s.VoiceReIn, s.VoiceNoInput, s.VoiceSelectMemberTF, s.VoiceSelectProgramTF, s.VoiceSelectTempTF
    FROM galnozo.attend_settings s LEFT JOIN galnozo.tenant_settings t ON t.UserKey = s.UserKey
   WHERE s.UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ATTEND_UPDATE(p_UserKey INT, p_AttendInName VARCHAR(10), p_AttendOutName VARCHAR(10),
  p_AttendEndMemberTF BOOLEAN, p_AttendOnePerDayCheckTF BOOLEAN, p_AttendReturnCheckTF BOOLEAN, p_AttendPoint INT, p_HomePoint INT,
  p_VoiceIn VARCHAR(260), p_VoiceOut VARCHAR(260), p_VoiceOver VARCHAR(260), p_VoiceReIn VARCHAR(260), p_VoiceNoInput VARCHAR(260),
  p_VoiceNoResult VARCHAR(260), p_VoiceSelectMemberTF BOOLEAN, p_VoiceSelectProgramTF BOOLEAN, p_VoiceSelectTempTF BOOLEAN)
BEGIN
  INSERT IGNORE INTO galnozo.attend_settings (UserKey) VALUES (p_UserKey);
  UPDATE galnozo.attend_settings SET AttendInName = IFNULL(p_AttendInName, AttendInName), AttendOutName = IFNULL(p_AttendOutName, AttendOutName),
         AttendOnePerDayCheckTF = IFNULL(p_AttendOnePerDayCheckTF, AttendOnePerDayCheckTF),
         AttendReturnCheckTF = IFNULL(p_AttendReturnCheckTF, AttendReturnCheckTF),
         AttendPoint = IFNULL(p_AttendPoint, AttendPoint), HomePoint = IFNULL(p_HomePoint, HomePoint),
         VoiceIn = IFNULL(p_VoiceIn, VoiceIn), VoiceOut = IFNULL(p_VoiceOut, VoiceOut), VoiceOver = IFNULL(p_VoiceOver, VoiceOver),
         VoiceReIn = IFNULL(p_VoiceReIn, VoiceReIn), VoiceNoInput = IFNULL(p_VoiceNoInput, VoiceNoInput),
         VoiceNoResult = IFNULL(p_VoiceNoResult, VoiceNoResult),
         VoiceSelectMemberTF = IFNULL(p_VoiceSelectMemberTF, VoiceSelectMemberTF),
         VoiceSelectProgramTF = IFNULL(p_VoiceSelectProgramTF, VoiceSelectProgramTF),
         VoiceSelectTempTF = IFNULL(p_VoiceSelectTempTF, VoiceSelectTempTF)
   WHERE UserKey = p_UserKey;
  UPDATE galnozo.tenant_settings SET AttendEndMemberTF = IFNULL(p_AttendEndMemberTF, AttendEndMemberTF) WHERE UserKey = p_UserKey;
  SELECT 1 AS Result;
END //

-- SenderNumber: the sender number chosen for today's-workout messages (TodaySmsSender).
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KIOSK_SELECT(p_UserKey INT)
BEGIN
  INSERT IGNORE INTO galnozo.attend_settings (UserKey, KioskTitle) SELECT UserKey, CompanyTitle FROM galnozo.account WHERE UserKey = p_UserKey;
  SELECT s.KioskTitle, s.OneLineNotice, s.KeypadAuthType, s.KeypadPwdTF, s.KeypadAlign, s.KeypadHiddenTF, s.KeypadColor,
         s.ActiveBoxColor, s.KioskBackType, s.KioskBackUserFile, s.ColorMainText, s.CheckBodyTemp, s.CheckCovid19,
         s.ShowAttendTF, s.ShowReserveTF, s.ShowTodayHealthTF, s.UseTodaySmsTF, s.TodaySmsSender,
         IFNULL(n.SenderNumber, '') AS SenderNumber
    FROM galnozo.attend_settings s LEFT JOIN galnozo.sender_number n ON n.SenderKey = s.TodaySmsSender AND n.UserKey = s.UserKey
   WHERE s.UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KIOSK_UPDATE(p_UserKey INT, p_KioskTitle VARCHAR(100), p_OneLineNotice VARCHAR(500),
  p_KeypadAuthType INT, p_KeypadAlign INT, p_KeypadPwdTF BOOLEAN, p_KeypadHiddenTF BOOLEAN, p_KeypadColor INT, p_ActiveBoxColor INT,
  p_KioskBackType INT, p_KioskBackUserFile VARCHAR(260), p_ColorMainText INT, p_ShowAttendTF BOOLEAN, p_ShowReserveTF BOOLEAN,
  p_CheckBodyTemp BOOLEAN, p_CheckCovid19 BOOLEAN, p_ShowTodayHealthTF BOOLEAN, p_UseTodaySmsTF BOOLEAN, p_TodaySmsSender INT)
BEGIN
  INSERT IGNORE INTO galnozo.attend_settings (UserKey) VALUES (p_UserKey);
  UPDATE galnozo.attend_settings SET KioskTitle = IFNULL(p_KioskTitle, ''), OneLineNotice = IFNULL(p_OneLineNotice, ''),
         KeypadAuthType = IFNULL(p_KeypadAuthType, KeypadAuthType), KeypadAlign = IFNULL(p_KeypadAlign, KeypadAlign),
         KeypadPwdTF = IFNULL(p_KeypadPwdTF, KeypadPwdTF), KeypadHiddenTF = IFNULL(p_KeypadHiddenTF, KeypadHiddenTF),
         KeypadColor = IFNULL(p_KeypadColor, KeypadColor), ActiveBoxColor = IFNULL(p_ActiveBoxColor, ActiveBoxColor),
         KioskBackType = IFNULL(p_KioskBackType, KioskBackType), KioskBackUserFile = IFNULL(p_KioskBackUserFile, ''),
         ColorMainText = IFNULL(p_ColorMainText, ColorMainText), ShowAttendTF = IFNULL(p_ShowAttendTF, ShowAttendTF),
         ShowReserveTF = IFNULL(p_ShowReserveTF, ShowReserveTF), CheckBodyTemp = IFNULL(p_CheckBodyTemp, CheckBodyTemp),
         CheckCovid19 = IFNULL(p_CheckCovid19, CheckCovid19), ShowTodayHealthTF = IFNULL(p_ShowTodayHealthTF, ShowTodayHealthTF),
         UseTodaySmsTF = IFNULL(p_UseTodaySmsTF, UseTodaySmsTF), TodaySmsSender = IFNULL(p_TodaySmsSender, TodaySmsSender)
   WHERE UserKey = p_UserKey;
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KIOSK_RESERVE_SELECT(p_UserKey INT)
BEGIN
  SELECT ShowTimeTF, ShowRoomTF, ShowCoachTF, ShowMemberCountTF FROM galnozo.attend_settings WHERE UserKey = p_UserKey;
END //

-- ---------------------------------------------------------------- check-in (kiosk and card reader)
-- Finds the member by key, card/member number or phone digits (the end of the mobile number, plus
-- the kiosk password when one is typed). Answers MemberKey 0 with MemberCnt 0 when nobody matches,
-- with MemberCnt > 1 when several match (the kiosk asks which); ProgramCnt > 1 when the member holds
-- several valid programs and none was chosen (the kiosk asks which). Otherwise it decides from
-- today's rows and the settings: in (0), out (1) after an 'in' when the out check is used,
-- already in (-3, MemberKey 0) when the member came today and one visit a day is the rule, and
-- not valid (-1, nothing recorded) without a valid program unless expired members may attend.
-- An 'in' on a counted program uses one count; AttendPoint / HomePoint points are given and the
-- account's automatic entry / exit message is queued.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_INSERT_CARD(p_UserKey INT, p_CardNumber VARCHAR(50), p_MemberInfoKey INT,
  p_ProgramInfoKey INT, p_PhoneNumber VARCHAR(20), p_KioskPwd VARCHAR(10))
BEGIN
  DECLARE vMemberKey, vMemberCnt, vProgramCnt, vProgramKey, vAttendKey, vLastKey, vLastType, vLastProgram INT DEFAULT 0;
  DECLARE vAttendType INT DEFAULT 0;
  DECLARE vOnePerDay, vReturnCheck, vEndMember BOOLEAN DEFAULT TRUE;
  DECLARE vInPoint, vOutPoint INT DEFAULT 0;
  DECLARE vCard VARCHAR(50) DEFAULT IFNULL(p_CardNumber, '');
  DECLARE vPhone VARCHAR(20) DEFAULT REPLACE(IFNULL(p_PhoneNumber, ''), '-', '');

  IF IFNULL(p_MemberInfoKey, 0) > 0 THEN
    SELECT COUNT(*), IFNULL(MAX(MemberKey), 0) INTO vMemberCnt, vMemberKey FROM galnozo.member
     WHERE UserKey = p_UserKey AND MemberKey = p_MemberInfoKey AND NOT DeleteTF;
  ELSEIF vCard <> '' THEN
    SELECT COUNT(*), IFNULL(MAX(m.MemberKey), 0) INTO vMemberCnt, vMemberKey FROM galnozo.member m
     WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
       AND (m.MemberNo = vCard OR EXISTS (SELECT 1 FROM galnozo.member_card c WHERE c.UserKey = p_UserKey AND c.CardNumber = vCard AND c.MemberKey = m.MemberKey));
  ELSEIF vPhone <> '' THEN
    SELECT COUNT(*), IFNULL(MAX(m.MemberKey), 0) INTO vMemberCnt, vMemberKey FROM galnozo.member m
     WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF AND REPLACE(m.Mobile, '-', '') LIKE CONCAT('%', vPhone)
       AND (IFNULL(p_KioskPwd, '') = '' OR m.KioskPwd = p_KioskPwd);
  END IF;

  IF vMemberCnt = 1 THEN
    SELECT IFNULL(MAX(s.AttendOnePerDayCheckTF), TRUE), IFNULL(MAX(s.AttendReturnCheckTF), TRUE),
           IFNULL(MAX(s.AttendPoint), 0), IFNULL(MAX(s.HomePoint), 0)
      INTO vOnePerDay, vReturnCheck, vInPoint, vOutPoint FROM galnozo.attend_settings s WHERE s.UserKey = p_UserKey;
    SELECT IFNULL(MAX(AttendEndMemberTF), TRUE) INTO vEndMember FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
    SELECT COUNT(*), IFNULL(MAX(ProgramKey), 0) INTO vProgramCnt, vProgramKey FROM galnozo.member_program
     WHERE MemberKey = vMemberKey AND galnozo.fnProgramValid(ProgramKey);
    SELECT IFNULL(MAX(AttendKey), 0) INTO vLastKey FROM galnozo.member_attend
     WHERE MemberKey = vMemberKey AND DATE(AttendDate) = CURDATE();
    SELECT IFNULL(MAX(AttendType), 0), IFNULL(MAX(ProgramKey), 0) INTO vLastType, vLastProgram FROM galnozo.member_attend WHERE AttendKey = vLastKey;

    IF vLastKey > 0 AND vLastType = 0 AND vReturnCheck THEN
      SET vAttendType = 1, vProgramKey = vLastProgram, vProgramCnt = LEAST(vProgramCnt, 1);
      INSERT INTO galnozo.member_attend (UserKey, MemberKey, ProgramKey, AttendType, AttendDate) VALUES (p_UserKey, vMemberKey, vProgramKey, 1, NOW());
      SET vAttendKey = LAST_INSERT_ID();
      CALL galnozo.sbAttendSms(p_UserKey, vMemberKey, 1, NOW());
      IF vOutPoint > 0 THEN INSERT INTO galnozo.member_point (UserKey, MemberKey, MemberPoint) VALUES (p_UserKey, vMemberKey, vOutPoint); END IF;
    ELSEIF vLastKey > 0 AND vOnePerDay THEN
      SET vAttendType = -3, vMemberKey = 0, vProgramCnt = 0, vProgramKey = 0;
    ELSEIF vProgramCnt = 0 AND NOT vEndMember THEN
      SET vAttendType = -1;
    ELSEIF vProgramCnt > 1 AND IFNULL(p_ProgramInfoKey, 0) = 0 THEN
      SET vAttendType = 0, vProgramKey = 0;
    ELSE
      IF IFNULL(p_ProgramInfoKey, 0) > 0 THEN
        SELECT IFNULL(MAX(ProgramKey), 0) INTO vProgramKey FROM galnozo.member_program
         WHERE ProgramKey = p_ProgramInfoKey AND MemberKey = vMemberKey AND galnozo.fnProgramValid(ProgramKey);
      END IF;
      SET vAttendType = 0, vProgramCnt = LEAST(vProgramCnt, 1);
      INSERT INTO galnozo.member_attend (UserKey, MemberKey, ProgramKey, AttendType, AttendDate, UseCount)
        SELECT p_UserKey, vMemberKey, vProgramKey, 0, NOW(),
               IFNULL((SELECT 1 FROM galnozo.member_program WHERE ProgramKey = vProgramKey AND NOT UnlimitTF AND RemainCount > 0), 0);
      SET vAttendKey = LAST_INSERT_ID();
      UPDATE galnozo.member_program SET RemainCount = RemainCount - 1 WHERE ProgramKey = vProgramKey AND NOT UnlimitTF AND RemainCount > 0;
      CALL galnozo.sbMemberStatusRefresh(vMemberKey);
      CALL galnozo.sbAttendSms(p_UserKey, vMemberKey, 0, NOW());
      IF vInPoint > 0 THEN INSERT INTO galnozo.member_point (UserKey, MemberKey, MemberPoint) VALUES (p_UserKey, vMemberKey, vInPoint); END IF;
    END IF;
  ELSEIF vMemberCnt > 1 THEN
    SET vMemberKey = 0;
  END IF;

  SELECT vMemberKey AS MemberKey, IFNULL(m.MemberNo, '') AS MemberNo, IFNULL(m.MemberName, '') AS MemberName,
         IFNULL(m.NickName, '') AS Nickname, IFNULL(m.Mobile, '') AS MemberMobile,
         IF(vMemberKey > 0, galnozo.fnMemberStatus(vMemberKey), '') AS MemberStatus, m.BodyCheckDay,
         IFNULL(d.ProductName, '') AS ProgramName,
         IFNULL((SELECT CONCAT(b.LockerName, '(', l.LockerNumber, ')') FROM galnozo.member_locker l JOIN galnozo.locker_bank b ON b.LockerKey = l.LockerKey
                  WHERE l.MemberKey = vMemberKey AND l.UseTF ORDER BY l.EndDate DESC LIMIT 1), '') AS LockerName,
         IFNULL((SELECT w.WearName FROM galnozo.member_wear mw JOIN galnozo.wear w ON w.WearKey = mw.WearKey
                  WHERE mw.MemberKey = vMemberKey AND mw.UseTF ORDER BY mw.EndDate DESC LIMIT 1), '') AS WearName,
         IFNULL(DATE_FORMAT(p.EndDate, '%Y-%m-%d'), '') AS EndDate, IFNULL(m.PhotoTF, FALSE) AS PhotoTF,
         IFNULL(m.PhotoRegDate, IFNULL(m.RegDate, NOW())) AS PhotoRegDate, vAttendType AS AttendType,
         vMemberCnt AS MemberCnt, vProgramCnt AS ProgramCnt,
         IF(p.UnlimitTF OR IFNULL(p.RemainCount, -1) < 0, 0, p.RemainCount) AS RemainCount, vAttendKey AS AttendKey
    FROM (SELECT 1) x
    LEFT JOIN galnozo.member m ON m.MemberKey = vMemberKey
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = IF(vProgramKey > 0, vProgramKey,
              (SELECT q.ProgramKey FROM galnozo.member_program q WHERE q.MemberKey = vMemberKey ORDER BY q.EndDate DESC LIMIT 1))
    LEFT JOIN galnozo.product d ON d.ProductKey = p.ProductKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_UPDATE_BODYTEMP(p_UserKey INT, p_AttendKey INT, p_BodyTemp DECIMAL(4,1))
BEGIN
  UPDATE galnozo.member_attend SET BodyTemp = IFNULL(p_BodyTemp, 0) WHERE UserKey = p_UserKey AND AttendKey = p_AttendKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_UPDATE_COVID19(p_UserKey INT, p_AttendKey INT, p_Ask1 BOOLEAN, p_Ask2 BOOLEAN, p_Ask3 BOOLEAN)
BEGIN
  UPDATE galnozo.member_attend SET Covid19CheckTF = TRUE, Ask1 = IFNULL(p_Ask1, FALSE), Ask2 = IFNULL(p_Ask2, FALSE), Ask3 = IFNULL(p_Ask3, FALSE)
   WHERE UserKey = p_UserKey AND AttendKey = p_AttendKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- attendance by hand
-- New row (AttendKey 0/absent) or edit of one. An 'in' with a program and MinusCount uses that many
-- counts of the program; an edit keeps program and count. @SendSmsTF queues the entry/exit message.
-- Returns the key.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_INSERT(p_UserKey INT, p_AttendKey INT, p_MemberKey INT, p_AttendType INT,
  p_BodyTemp DECIMAL(4,1), p_AttendResult VARCHAR(500), p_AttendDate DATETIME, p_ProgramKey INT, p_MinusCount INT,
  p_SendSmsTF BOOLEAN, p_Covid19CheckTF BOOLEAN, p_Ask1 BOOLEAN, p_Ask2 BOOLEAN, p_Ask3 BOOLEAN)
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_AttendKey, 0);
  DECLARE vCount INT DEFAULT IF(IFNULL(p_AttendType, 0) = 0 AND IFNULL(p_ProgramKey, 0) > 0, GREATEST(IFNULL(p_MinusCount, 0), 0), 0);
  -- A program without a count (UnlimitTF / RemainCount -1) deducts nothing.
  IF NOT EXISTS (SELECT 1 FROM galnozo.member_program WHERE ProgramKey = p_ProgramKey AND NOT UnlimitTF AND RemainCount >= 0) THEN
    SET vCount = 0;
  END IF;
  IF vKey > 0 THEN
    UPDATE galnozo.member_attend SET AttendType = IFNULL(p_AttendType, AttendType), BodyTemp = IFNULL(p_BodyTemp, 0),
           AttendResult = IFNULL(p_AttendResult, ''), AttendDate = IFNULL(p_AttendDate, AttendDate),
           Covid19CheckTF = IFNULL(p_Covid19CheckTF, FALSE), Ask1 = IFNULL(p_Ask1, FALSE), Ask2 = IFNULL(p_Ask2, FALSE), Ask3 = IFNULL(p_Ask3, FALSE)
     WHERE UserKey = p_UserKey AND AttendKey = vKey;
  ELSEIF EXISTS (SELECT 1 FROM galnozo.member WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey) THEN
    INSERT INTO galnozo.member_attend (UserKey, MemberKey, ProgramKey, AttendType, AttendDate, AttendResult, UseCount, BodyTemp,
                                       Covid19CheckTF, Ask1, Ask2, Ask3)
      VALUES (p_UserKey, p_MemberKey, IF(IFNULL(p_AttendType, 0) = 0, IFNULL(p_ProgramKey, 0), 0), IFNULL(p_AttendType, 0),
              IFNULL(p_AttendDate, NOW()), IFNULL(p_AttendResult, ''), vCount, IFNULL(p_BodyTemp, 0),
              IFNULL(p_Covid19CheckTF, FALSE), IFNULL(p_Ask1, FALSE), IFNULL(p_Ask2, FALSE), IFNULL(p_Ask3, FALSE));
    SET vKey = LAST_INSERT_ID();
    UPDATE galnozo.member_program SET RemainCount = GREATEST(RemainCount - vCount, 0)
     WHERE ProgramKey = p_ProgramKey AND MemberKey = p_MemberKey AND vCount > 0 AND NOT UnlimitTF AND RemainCount > 0;
    CALL galnozo.sbMemberStatusRefresh(p_MemberKey);
    IF IFNULL(p_SendSmsTF, FALSE) THEN CALL galnozo.sbAttendSms(p_UserKey, p_MemberKey, IFNULL(p_AttendType, 0), IFNULL(p_AttendDate, NOW())); END IF;
  ELSE
    SET vKey = -1;
  END IF;
  SELECT vKey AS AttendKey;
END //

-- Removing an 'in' gives its counts back to the program.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_DELETE(p_UserKey INT, p_AttendKey INT)
BEGIN
  UPDATE galnozo.member_program p JOIN galnozo.member_attend a ON a.ProgramKey = p.ProgramKey
     SET p.RemainCount = p.RemainCount + a.UseCount
   WHERE a.UserKey = p_UserKey AND a.AttendKey = p_AttendKey AND a.UseCount > 0 AND NOT p.UnlimitTF AND p.RemainCount >= 0;
  DELETE FROM galnozo.member_attend WHERE UserKey = p_UserKey AND AttendKey = p_AttendKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- attendance lists
-- Rows of a day/month (or one row by AttendKey, or a member's / a program's rows), newest first.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT(p_UserKey INT, p_AttendYear INT, p_AttendMonth INT, p_AttendDay INT,
  p_AttendKey INT, p_LoginUserKey INT, p_MemberKey INT, p_ProgramKey INT, p_MemberListTF BOOLEAN, p_MemberStatus VARCHAR(10),
  p_MemberGroupKey VARCHAR(10), p_UserName VARCHAR(50), p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT a.AttendKey, a.MemberKey, a.ProgramKey, a.AttendDate, a.AttendType, a.BodyTemp, a.Covid19CheckTF, a.Ask1, a.Ask2, a.Ask3,
         a.AttendResult, a.UseCount, m.MemberNo, m.MemberName, m.NickName, m.MemberStatus, m.Mobile, m.RegDate,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, 0) AS GroupBackColor,
         IFNULL(d.ProductName, '') AS ProductName, IFNULL(p.UnlimitTF, FALSE) AS UnlimitTF,
         IFNULL(DATE_FORMAT(p.EndDate, '%Y-%m-%d'), '') AS EndDate, IFNULL(p.RemainCount, -1) AS RemainCount
    FROM galnozo.member_attend a
    JOIN galnozo.member m ON m.MemberKey = a.MemberKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = a.ProgramKey
    LEFT JOIN galnozo.product d ON d.ProductKey = p.ProductKey
   WHERE a.UserKey = p_UserKey
     AND (IFNULL(p_AttendKey, 0) = 0 OR a.AttendKey = p_AttendKey)
     AND (IFNULL(p_MemberKey, 0) = 0 OR a.MemberKey = p_MemberKey)
     AND (IFNULL(p_ProgramKey, 0) = 0 OR a.ProgramKey = p_ProgramKey)
     AND (p_AttendYear IS NULL OR YEAR(a.AttendDate) = p_AttendYear)
     AND (p_AttendMonth IS NULL OR MONTH(a.AttendDate) = p_AttendMonth)
     AND (p_AttendDay IS NULL OR DAY(a.AttendDate) = p_AttendDay)
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_MemberStatus, '') = '' OR m.MemberStatus = p_MemberStatus)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.NickName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY a.AttendDate DESC, a.AttendKey DESC;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_TODAY(p_UserKey INT, p_MemberKey INT)
BEGIN
  SELECT AttendKey, AttendType, AttendDate FROM galnozo.member_attend
   WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND DATE(AttendDate) = CURDATE()
   ORDER BY AttendDate, AttendKey;
END //

-- Att1 = today, Att2 = yesterday ... Att7 = six days ago: the number of entries that day.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_WEEK(p_UserKey INT, p_MemberKey INT)
BEGIN
  SELECT CAST(IFNULL(SUM(DATE(AttendDate) = CURDATE()), 0) AS SIGNED) AS Att1,
         CAST(IFNULL(SUM(DATE(AttendDate) = CURDATE() - INTERVAL 1 DAY), 0) AS SIGNED) AS Att2,
         CAST(IFNULL(SUM(DATE(AttendDate) = CURDATE() - INTERVAL 2 DAY), 0) AS SIGNED) AS Att3,
         CAST(IFNULL(SUM(DATE(AttendDate) = CURDATE() - INTERVAL 3 DAY), 0) AS SIGNED) AS Att4,
         CAST(IFNULL(SUM(DATE(AttendDate) = CURDATE() - INTERVAL 4 DAY), 0) AS SIGNED) AS Att5,
         CAST(IFNULL(SUM(DATE(AttendDate) = CURDATE() - INTERVAL 5 DAY), 0) AS SIGNED) AS Att6,
         CAST(IFNULL(SUM(DATE(AttendDate) = CURDATE() - INTERVAL 6 DAY), 0) AS SIGNED) AS Att7
    FROM galnozo.member_attend
   WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND AttendType = 0 AND AttendDate >= CURDATE() - INTERVAL 6 DAY;
END //

-- One row per member: first entry and last exit that day (empty for a member who did not come).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_DAY(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_MemberStatus VARCHAR(10), p_MemberGroupKey VARCHAR(10), p_UserName VARCHAR(50), p_AttendYear INT, p_AttendMonth INT,
  p_AttendDay INT, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Mobile, m.RegDate,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, 0) AS GroupBackColor,
         IFNULL(DATE_FORMAT(MIN(IF(a.AttendType = 0, a.AttendDate, NULL)), '%H:%i'), '') AS InTime,
         IFNULL(DATE_FORMAT(MAX(IF(a.AttendType = 1, a.AttendDate, NULL)), '%H:%i'), '') AS OutTime,
         IFNULL((SELECT DATE_FORMAT(MAX(p.EndDate), '%Y-%m-%d') FROM galnozo.member_program p WHERE p.MemberKey = m.MemberKey), '') AS EndDate
    FROM galnozo.member m
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
    LEFT JOIN galnozo.member_attend a ON a.MemberKey = m.MemberKey
          AND DATE(a.AttendDate) = MAKEDATE(p_AttendYear, 1) + INTERVAL (p_AttendMonth - 1) MONTH + INTERVAL (p_AttendDay - 1) DAY
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_MemberStatus, '') = '' OR m.MemberStatus = p_MemberStatus)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.NickName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   GROUP BY m.MemberKey, g.GroupKey
   ORDER BY MIN(a.AttendDate);
END //

-- The month's board: one row per member with Ch1..Ch31 = 1 on the days the member came in.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_BOARD(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_MemberStatus VARCHAR(10), p_MemberGroupKey VARCHAR(10), p_UserName VARCHAR(50), p_StartDate DATETIME, p_EndDate DATETIME,
  p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Mobile, m.RegDate,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, 0) AS GroupBackColor,
         IFNULL((SELECT DATE_FORMAT(MAX(p.EndDate), '%Y-%m-%d') FROM galnozo.member_program p WHERE p.MemberKey = m.MemberKey), '') AS EndDate,
         IFNULL(MAX(DAY(a.AttendDate) = 1), 0) AS Ch1, IFNULL(MAX(DAY(a.AttendDate) = 2), 0) AS Ch2, IFNULL(MAX(DAY(a.AttendDate) = 3), 0) AS Ch3,
         IFNULL(MAX(DAY(a.AttendDate) = 4), 0) AS Ch4, IFNULL(MAX(DAY(a.AttendDate) = 5), 0) AS Ch5, IFNULL(MAX(DAY(a.AttendDate) = 6), 0) AS Ch6,
         IFNULL(MAX(DAY(a.AttendDate) = 7), 0) AS Ch7, IFNULL(MAX(DAY(a.AttendDate) = 8), 0) AS Ch8, IFNULL(MAX(DAY(a.AttendDate) = 9), 0) AS Ch9,
         IFNULL(MAX(DAY(a.AttendDate) = 10), 0) AS Ch10, IFNULL(MAX(DAY(a.AttendDate) = 11), 0) AS Ch11, IFNULL(MAX(DAY(a.AttendDate) = 12), 0) AS Ch12,
         IFNULL(MAX(DAY(a.AttendDate) = 13), 0) AS Ch13, IFNULL(MAX(DAY(a.AttendDate) = 14), 0) AS Ch14, IFNULL(MAX(DAY(a.AttendDate) = 15), 0) AS Ch15,
         IFNULL(MAX(DAY(a.AttendDate) = 16), 0) AS Ch16, IFNULL(MAX(DAY(a.AttendDate) = 17), 0) AS Ch17, IFNULL(MAX(DAY(a.AttendDate) = 18), 0) AS Ch18,
         IFNULL(MAX(DAY(a.AttendDate) = 19), 0) AS Ch19, IFNULL(MAX(DAY(a.AttendDate) = 20), 0) AS Ch20, IFNULL(MAX(DAY(a.AttendDate) = 21), 0) AS Ch21,
         IFNULL(MAX(DAY(a.AttendDate) = 22), 0) AS Ch22, IFNULL(MAX(DAY(a.AttendDate) = 23), 0) AS Ch23, IFNULL(MAX(DAY(a.AttendDate) = 24), 0) AS Ch24,
         IFNULL(MAX(DAY(a.AttendDate) = 25), 0) AS Ch25, IFNULL(MAX(DAY(a.AttendDate) = 26), 0) AS Ch26, IFNULL(MAX(DAY(a.AttendDate) = 27), 0) AS Ch27,
         IFNULL(MAX(DAY(a.AttendDate) = 28), 0) AS Ch28, IFNULL(MAX(DAY(a.AttendDate) = 29), 0) AS Ch29, IFNULL(MAX(DAY(a.AttendDate) = 30), 0) AS Ch30,
         IFNULL(MAX(DAY(a.AttendDate) = 31), 0) AS Ch31
    FROM galnozo.member m
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
    LEFT JOIN galnozo.member_attend a ON a.MemberKey = m.MemberKey AND a.AttendType = 0
          AND a.AttendDate >= DATE(p_StartDate) AND a.AttendDate < DATE(p_EndDate) + INTERVAL 1 DAY
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_MemberStatus, '') = '' OR m.MemberStatus = p_MemberStatus)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.NickName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   GROUP BY m.MemberKey, g.GroupKey
   ORDER BY m.MemberName;
END //

-- Entries that used counts of a counted program (coupons) in the period.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_COUPON(p_UserKey INT, p_StartDate DATETIME, p_EndDate DATETIME,
  p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT a.AttendKey, m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Mobile,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, 0) AS GroupBackColor,
         IFNULL(d.ProductName, '') AS ProductName, a.UseCount, a.AttendDate
    FROM galnozo.member_attend a
    JOIN galnozo.member m ON m.MemberKey = a.MemberKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = a.ProgramKey
    LEFT JOIN galnozo.product d ON d.ProductKey = p.ProductKey
   WHERE a.UserKey = p_UserKey AND a.UseCount > 0
     AND (p_StartDate IS NULL OR a.AttendDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR a.AttendDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY a.AttendDate DESC;
END //

-- Members inside now (last row today is an entry), with the program they came in on.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_NOWING_LIST(p_UserKey INT)
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.Mobile, m.PhotoTF,
         IFNULL(m.PhotoRegDate, m.RegDate) AS PhotoRegDate,
         m.AgeRange,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, 0) AS GroupBackColor,
         IFNULL(d.ProductName, '') AS ProductName, IFNULL(p.StartDate, a.AttendDate) AS StartDate,
         IFNULL(p.EndDate, a.AttendDate) AS EndDate, IF(p.UnlimitTF, -1, IFNULL(p.RemainCount, -1)) AS RemainCount, a.AttendDate
    FROM galnozo.member_attend a
    JOIN galnozo.member m ON m.MemberKey = a.MemberKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = a.ProgramKey
    LEFT JOIN galnozo.product d ON d.ProductKey = p.ProductKey
   WHERE a.UserKey = p_UserKey AND DATE(a.AttendDate) = CURDATE() AND a.AttendType = 0
     AND a.AttendKey = (SELECT MAX(b.AttendKey) FROM galnozo.member_attend b WHERE b.MemberKey = a.MemberKey AND DATE(b.AttendDate) = CURDATE())
   ORDER BY a.AttendDate DESC;
END //

-- Members with a program in progress who have not come in for @AbsentDay days or more
-- (since the program started when they never came).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_ABSENT(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_AbsentDay VARCHAR(10), p_MemberGroupKey VARCHAR(10), p_UserName VARCHAR(50), p_AgeRange VARCHAR(10), p_Gender VARCHAR(10),
  p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT * FROM (
    SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.Mobile, m.Email,
           m.AgeRange,
           IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, 0) AS GroupBackColor,
           d.ProductName, p.EndDate, IF(p.UnlimitTF, -1, p.RemainCount) AS RemainCount,
           IFNULL((SELECT MAX(a.AttendDate) FROM galnozo.member_attend a WHERE a.MemberKey = m.MemberKey AND a.AttendType = 0), p.StartDate) AS AttendDate
      FROM galnozo.member m
      JOIN galnozo.member_program p ON p.ProgramKey = (SELECT q.ProgramKey FROM galnozo.member_program q
                                                        WHERE q.MemberKey = m.MemberKey AND galnozo.fnProgramValid(q.ProgramKey)
                                                        ORDER BY q.EndDate DESC LIMIT 1)
      JOIN galnozo.product d ON d.ProductKey = p.ProductKey
      LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
     WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
       AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
       AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
       AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
       AND (IFNULL(p_Gender, '-1') IN ('', '-1') OR m.Gender = p_Gender)
       AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
  ) r
   WHERE (IFNULL(p_AgeRange, '-1') IN ('', '-1') OR r.AgeRange = p_AgeRange)
     AND DATEDIFF(CURDATE(), r.AttendDate) >= IFNULL(NULLIF(p_AbsentDay, ''), 0)
   ORDER BY r.AttendDate;
END //

-- ---------------------------------------------------------------- lockers
-- Banks of numbered lockers (combo: key, name). Insert: new key; -1 name taken; -2 the new number
-- range leaves out a number a member holds.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOCKER_SELECT(p_UserKey INT, p_LockerKey VARCHAR(10))
BEGIN
  SELECT LockerKey, LockerName, LockerPrice, LockerDeposit, StartNumber, EndNumber FROM galnozo.locker_bank
   WHERE UserKey = p_UserKey AND (IFNULL(p_LockerKey, '0') IN ('', '0') OR LockerKey = p_LockerKey)
   ORDER BY SortOrder, LockerKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOCKER_INSERT(p_UserKey INT, p_LockerKey INT, p_LockerName VARCHAR(50),
  p_LockerPrice INT, p_LockerDeposit INT, p_StartNumber INT, p_EndNumber INT)
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_LockerKey, 0);
  IF EXISTS (SELECT 1 FROM galnozo.locker_bank WHERE UserKey = p_UserKey AND LockerName = p_LockerName AND LockerKey <> vKey) THEN
    SET vKey = -1;
  ELSEIF vKey > 0 AND EXISTS (SELECT 1 FROM galnozo.member_locker WHERE LockerKey = vKey AND UseTF
                               AND LockerNumber NOT BETWEEN p_StartNumber AND p_EndNumber) THEN
    SET vKey = -2;
  ELSEIF vKey > 0 THEN
    UPDATE galnozo.locker_bank SET LockerName = p_LockerName, LockerPrice = IFNULL(p_LockerPrice, 0), LockerDeposit = IFNULL(p_LockerDeposit, 0),
           StartNumber = p_StartNumber, EndNumber = p_EndNumber WHERE UserKey = p_UserKey AND LockerKey = vKey;
  ELSE
    INSERT INTO galnozo.locker_bank (UserKey, LockerName, LockerPrice, LockerDeposit, StartNumber, EndNumber, SortOrder)
      SELECT p_UserKey, p_LockerName, IFNULL(p_LockerPrice, 0), IFNULL(p_LockerDeposit, 0), p_StartNumber, p_EndNumber,
             IFNULL(MAX(SortOrder), 0) + 1 FROM galnozo.locker_bank WHERE UserKey = p_UserKey;
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS LockerKey;
END //

-- 1 when removed; 0 while a member still holds one of its lockers.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOCKER_DELETE(p_UserKey INT, p_LockerKey INT)
BEGIN
  DELETE FROM galnozo.locker_bank WHERE UserKey = p_UserKey AND LockerKey = p_LockerKey
     AND NOT EXISTS (SELECT 1 FROM galnozo.member_locker WHERE LockerKey = p_LockerKey AND UseTF);
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOCKER_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  UPDATE galnozo.locker_bank a JOIN galnozo.locker_bank b ON a.LockerKey = p_Key1 AND b.LockerKey = p_Key2
     SET a.SortOrder = b.SortOrder, b.SortOrder = a.SortOrder
   WHERE a.UserKey = p_UserKey AND b.UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

-- Who holds which locker until when. UseTF -1/absent = all, 1 = held now, 0 = given back.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_LOCKER_SELECT(p_UserKey INT, p_MemberKey INT, p_MemberLockerKey INT, p_LockerKey VARCHAR(10),
  p_UseTF VARCHAR(5), p_LoginUserKey INT, p_MemberListTF BOOLEAN, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT l.MemberLockerKey, l.LockerKey, b.LockerName, l.LockerNumber,
         l.StartDate, l.EndDate, l.LockerPrice, l.LockerDeposit, l.LockerPassword, l.UseTF,
         m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Mobile
    FROM galnozo.member_locker l
    JOIN galnozo.locker_bank b ON b.LockerKey = l.LockerKey
    JOIN galnozo.member m ON m.MemberKey = l.MemberKey
   WHERE l.UserKey = p_UserKey
     AND (IFNULL(p_MemberKey, 0) = 0 OR l.MemberKey = p_MemberKey)
     AND (IFNULL(p_MemberLockerKey, 0) = 0 OR l.MemberLockerKey = p_MemberLockerKey)
     AND (IFNULL(p_LockerKey, '0') IN ('', '0') OR l.LockerKey = p_LockerKey)
     AND (IFNULL(p_UseTF, '-1') IN ('', '-1') OR l.UseTF = p_UseTF)
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY b.SortOrder, l.LockerNumber, l.MemberLockerKey DESC;
END //

-- New assignment (MemberLockerKey 0) or edit; -1 when another member holds that number now; 0 without
-- a locker of the account.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_LOCKER_INSERT(p_UserKey INT, p_MemberLockerKey INT, p_MemberKey INT, p_LockerKey INT,
  p_LockerNumber INT, p_StartDate DATETIME, p_EndDate DATETIME, p_LockerPrice INT, p_LockerDeposit INT, p_LockerPassword VARCHAR(20),
  p_UseTF BOOLEAN)
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_MemberLockerKey, 0);
  IF NOT EXISTS (SELECT 1 FROM galnozo.locker_bank WHERE UserKey = p_UserKey AND LockerKey = p_LockerKey) THEN
    SET vKey = 0;
  ELSEIF IFNULL(p_UseTF, TRUE) AND EXISTS (SELECT 1 FROM galnozo.member_locker WHERE UserKey = p_UserKey AND LockerKey = p_LockerKey
                                        AND LockerNumber = p_LockerNumber AND UseTF AND MemberLockerKey <> vKey) THEN
    SET vKey = -1;
  ELSEIF vKey > 0 THEN
    UPDATE galnozo.member_locker SET LockerKey = p_LockerKey, LockerNumber = p_LockerNumber, StartDate = IFNULL(p_StartDate, StartDate),
           EndDate = IFNULL(p_EndDate, EndDate), LockerPrice = IFNULL(p_LockerPrice, 0), LockerDeposit = IFNULL(p_LockerDeposit, 0),
           LockerPassword = IFNULL(p_LockerPassword, ''), UseTF = IFNULL(p_UseTF, UseTF)
     WHERE UserKey = p_UserKey AND MemberLockerKey = vKey;
  ELSE
    INSERT INTO galnozo.member_locker (UserKey, MemberKey, LockerKey, LockerNumber, StartDate, EndDate, LockerPrice, LockerDeposit, LockerPassword, UseTF)
      VALUES (p_UserKey, p_MemberKey, p_LockerKey, p_LockerNumber, IFNULL(p_StartDate, NOW()), IFNULL(p_EndDate, IFNULL(p_StartDate, NOW())),
              IFNULL(p_LockerPrice, 0), IFNULL(p_LockerDeposit, 0), IFNULL(p_LockerPassword, ''), IFNULL(p_UseTF, TRUE));
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS MemberLockerKey;
END //

-- Given back: no longer held, ending today at the latest.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_LOCKER_REFUND(p_UserKey INT, p_MemberLockerKey INT)
BEGIN
  UPDATE galnozo.member_locker SET UseTF = FALSE, EndDate = LEAST(EndDate, NOW())
   WHERE UserKey = p_UserKey AND MemberLockerKey = p_MemberLockerKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_LOCKER_DELETE(p_UserKey INT, p_MemberLockerKey INT)
BEGIN
  DELETE FROM galnozo.member_locker WHERE UserKey = p_UserKey AND MemberLockerKey = p_MemberLockerKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- sportswear
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_WEAR_SELECT(p_UserKey INT, p_WearKey INT)
BEGIN
  SELECT WearKey, WearName, WearPrice, WearDeposit FROM galnozo.wear
   WHERE UserKey = p_UserKey AND (IFNULL(p_WearKey, 0) = 0 OR WearKey = p_WearKey)
   ORDER BY SortOrder, WearKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_WEAR_INSERT(p_UserKey INT, p_WearKey INT, p_WearName VARCHAR(50), p_WearPrice INT, p_WearDeposit INT)
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_WearKey, 0);
  IF EXISTS (SELECT 1 FROM galnozo.wear WHERE UserKey = p_UserKey AND WearName = p_WearName AND WearKey <> vKey) THEN
    SET vKey = -1;
  ELSEIF vKey > 0 THEN
    UPDATE galnozo.wear SET WearName = p_WearName, WearPrice = IFNULL(p_WearPrice, 0), WearDeposit = IFNULL(p_WearDeposit, 0)
     WHERE UserKey = p_UserKey AND WearKey = vKey;
  ELSE
    INSERT INTO galnozo.wear (UserKey, WearName, WearPrice, WearDeposit, SortOrder)
      SELECT p_UserKey, p_WearName, IFNULL(p_WearPrice, 0), IFNULL(p_WearDeposit, 0), IFNULL(MAX(SortOrder), 0) + 1
        FROM galnozo.wear WHERE UserKey = p_UserKey;
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS WearKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_WEAR_DELETE(p_UserKey INT, p_WearKey INT)
BEGIN
  DELETE FROM galnozo.wear WHERE UserKey = p_UserKey AND WearKey = p_WearKey
     AND NOT EXISTS (SELECT 1 FROM galnozo.member_wear WHERE WearKey = p_WearKey AND UseTF);
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_WEAR_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  UPDATE galnozo.wear a JOIN galnozo.wear b ON a.WearKey = p_Key1 AND b.WearKey = p_Key2
     SET a.SortOrder = b.SortOrder, b.SortOrder = a.SortOrder
   WHERE a.UserKey = p_UserKey AND b.UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_WEAR_SELECT(p_UserKey INT, p_MemberKey INT, p_UseTF INT, p_MemberWearKey INT)
BEGIN
  SELECT mw.MemberWearKey, w.WearName, mw.WearKey, mw.StartDate, mw.EndDate, mw.WearPrice, mw.WearDeposit, mw.UseTF, mw.MemberKey
    FROM galnozo.member_wear mw JOIN galnozo.wear w ON w.WearKey = mw.WearKey
   WHERE mw.UserKey = p_UserKey AND (IFNULL(p_MemberKey, 0) = 0 OR mw.MemberKey = p_MemberKey)
     AND (IFNULL(p_MemberWearKey, 0) = 0 OR mw.MemberWearKey = p_MemberWearKey)
     AND (IFNULL(p_UseTF, -1) = -1 OR mw.UseTF = p_UseTF)
   ORDER BY mw.UseTF DESC, mw.EndDate DESC;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_WEAR_INSERT(p_UserKey INT, p_MemberWearKey INT, p_MemberKey INT, p_WearKey INT,
  p_StartDate DATETIME, p_EndDate DATETIME, p_WearPrice INT, p_WearDeposit INT)
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_MemberWearKey, 0);
  IF vKey > 0 THEN
    UPDATE galnozo.member_wear SET WearKey = p_WearKey, StartDate = IFNULL(p_StartDate, StartDate), EndDate = IFNULL(p_EndDate, EndDate),
           WearPrice = IFNULL(p_WearPrice, 0), WearDeposit = IFNULL(p_WearDeposit, 0)
     WHERE UserKey = p_UserKey AND MemberWearKey = vKey;
  ELSEIF EXISTS (SELECT 1 FROM galnozo.wear WHERE UserKey = p_UserKey AND WearKey = p_WearKey) THEN
    INSERT INTO galnozo.member_wear (UserKey, MemberKey, WearKey, StartDate, EndDate, WearPrice, WearDeposit)
      VALUES (p_UserKey, p_MemberKey, p_WearKey, IFNULL(p_StartDate, NOW()), IFNULL(p_EndDate, IFNULL(p_StartDate, NOW())),
              IFNULL(p_WearPrice, 0), IFNULL(p_WearDeposit, 0));
    SET vKey = LAST_INSERT_ID();
  ELSE
    SET vKey = -1;
  END IF;
  SELECT vKey AS MemberWearKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_WEAR_REFUND(p_UserKey INT, p_MemberWearKey INT)
BEGIN
  UPDATE galnozo.member_wear SET UseTF = FALSE, EndDate = LEAST(EndDate, NOW())
   WHERE UserKey = p_UserKey AND MemberWearKey = p_MemberWearKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_WEAR_DELETE(p_UserKey INT, p_MemberWearKey INT)
BEGIN
  DELETE FROM galnozo.member_wear WHERE UserKey = p_UserKey AND MemberWearKey = p_MemberWearKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- coaching
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHDIV_SELECT(p_UserKey INT, p_CoachDivKey INT)
BEGIN
  SELECT CoachDivKey, CoachDivTitle FROM galnozo.coach_div
   WHERE UserKey = p_UserKey AND (IFNULL(p_CoachDivKey, 0) = 0 OR CoachDivKey = p_CoachDivKey)
   ORDER BY SortOrder, CoachDivKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHDIV_INSERT(p_UserKey INT, p_CoachDivKey INT, p_CoachDivTitle VARCHAR(100))
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_CoachDivKey, 0);
  IF EXISTS (SELECT 1 FROM galnozo.coach_div WHERE UserKey = p_UserKey AND CoachDivTitle = p_CoachDivTitle AND CoachDivKey <> vKey) THEN
    SET vKey = -1;
  ELSEIF vKey > 0 THEN
    UPDATE galnozo.coach_div SET CoachDivTitle = p_CoachDivTitle WHERE UserKey = p_UserKey AND CoachDivKey = vKey;
  ELSE
    INSERT INTO galnozo.coach_div (UserKey, CoachDivTitle, SortOrder)
      SELECT p_UserKey, p_CoachDivTitle, IFNULL(MAX(SortOrder), 0) + 1 FROM galnozo.coach_div WHERE UserKey = p_UserKey;
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS CoachDivKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHDIV_DELETE(p_UserKey INT, p_CoachDivKey INT)
BEGIN
  DELETE FROM galnozo.coach_template WHERE UserKey = p_UserKey AND CoachDivKey = p_CoachDivKey;
  DELETE FROM galnozo.coach_div WHERE UserKey = p_UserKey AND CoachDivKey = p_CoachDivKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHDIV_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  UPDATE galnozo.coach_div a JOIN galnozo.coach_div b ON a.CoachDivKey = p_Key1 AND b.CoachDivKey = p_Key2
     SET a.SortOrder = b.SortOrder, b.SortOrder = a.SortOrder
   WHERE a.UserKey = p_UserKey AND b.UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHTEMP_SELECT(p_UserKey INT, p_CoachDivKey INT, p_CoachTempKey INT)
BEGIN
  SELECT t.CoachTempKey, t.CoachDivKey, t.CoachDay, t.CoachStep, t.HealthPlan, t.HealthIntensity, d.CoachDivTitle
    FROM galnozo.coach_template t JOIN galnozo.coach_div d ON d.CoachDivKey = t.CoachDivKey
   WHERE t.UserKey = p_UserKey AND (IFNULL(p_CoachDivKey, 0) = 0 OR t.CoachDivKey = p_CoachDivKey)
     AND (IFNULL(p_CoachTempKey, 0) = 0 OR t.CoachTempKey = p_CoachTempKey)
   ORDER BY t.CoachDay, t.CoachStep;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHTEMP_SELECT_MAXDAY(p_UserKey INT, p_CoachDivKey INT)
BEGIN
  SELECT IFNULL((SELECT MAX(CoachDay) FROM galnozo.coach_template WHERE UserKey = p_UserKey AND CoachDivKey = p_CoachDivKey), 0) AS CoachDay,
         IFNULL((SELECT CoachDivTitle FROM galnozo.coach_div WHERE UserKey = p_UserKey AND CoachDivKey = p_CoachDivKey), '') AS CoachDivTitle;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHTEMP_SELECT_MAXSTEP(p_UserKey INT, p_CoachDivKey INT, p_CoachDay INT)
BEGIN
  SELECT IFNULL(MAX(CoachStep), 0) AS CoachStep FROM galnozo.coach_template
   WHERE UserKey = p_UserKey AND CoachDivKey = p_CoachDivKey AND CoachDay = p_CoachDay;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHTEMP_INSERT(p_UserKey INT, p_CoachTempKey INT, p_CoachDivKey INT, p_CoachDay INT,
  p_CoachStep INT, p_HealthPlan VARCHAR(500), p_HealthIntensity VARCHAR(200))
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_CoachTempKey, 0);
  IF vKey > 0 THEN
    UPDATE galnozo.coach_template SET CoachDay = p_CoachDay, CoachStep = p_CoachStep, HealthPlan = IFNULL(p_HealthPlan, ''),
           HealthIntensity = IFNULL(p_HealthIntensity, '') WHERE UserKey = p_UserKey AND CoachTempKey = vKey;
  ELSE
    INSERT INTO galnozo.coach_template (UserKey, CoachDivKey, CoachDay, CoachStep, HealthPlan, HealthIntensity)
      VALUES (p_UserKey, p_CoachDivKey, p_CoachDay, p_CoachStep, IFNULL(p_HealthPlan, ''), IFNULL(p_HealthIntensity, ''));
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS CoachTempKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COACHTEMP_DELETE(p_UserKey INT, p_CoachTempKey INT, p_CoachDivKey INT)
BEGIN
  DELETE FROM galnozo.coach_template WHERE UserKey = p_UserKey AND CoachTempKey = p_CoachTempKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_COACHING_SELECT(p_UserKey INT, p_MemberKey INT, p_CoachDay INT, p_CoachingKey INT)
BEGIN
  SELECT CoachingKey, CoachDay, CoachStep, HealthPlan, HealthIntensity FROM galnozo.member_coaching
   WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND (IFNULL(p_CoachDay, 0) = 0 OR CoachDay = p_CoachDay)
     AND (IFNULL(p_CoachingKey, 0) = 0 OR CoachingKey = p_CoachingKey)
   ORDER BY CoachDay, CoachStep;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_COACHING_SELECT_MAXDAY(p_UserKey INT, p_MemberKey INT)
BEGIN
  SELECT IFNULL(MAX(CoachDay), 0) AS CoachDay FROM galnozo.member_coaching WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_COACHING_SELECT_MAXSTEP(p_UserKey INT, p_MemberKey INT, p_CoachDay INT)
BEGIN
  SELECT IFNULL(MAX(CoachStep), 0) AS CoachStep FROM galnozo.member_coaching
   WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND CoachDay = p_CoachDay;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_COACHING_INSERT(p_UserKey INT, p_CoachingKey INT, p_MemberKey INT, p_CoachDay INT,
  p_CoachStep INT, p_HealthPlan VARCHAR(500), p_HealthIntensity VARCHAR(200))
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_CoachingKey, 0);
  IF vKey > 0 THEN
    UPDATE galnozo.member_coaching SET CoachDay = p_CoachDay, CoachStep = p_CoachStep, HealthPlan = IFNULL(p_HealthPlan, ''),
           HealthIntensity = IFNULL(p_HealthIntensity, '') WHERE UserKey = p_UserKey AND CoachingKey = vKey;
  ELSE
    INSERT INTO galnozo.member_coaching (UserKey, MemberKey, CoachDay, CoachStep, HealthPlan, HealthIntensity)
      VALUES (p_UserKey, p_MemberKey, p_CoachDay, p_CoachStep, IFNULL(p_HealthPlan, ''), IFNULL(p_HealthIntensity, ''));
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS CoachingKey;
END //

-- The member's plan becomes a copy of the division's template (the form warns that it replaces).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_COACHING_INSERT_ALL(p_UserKey INT, p_MemberKey INT, p_CoachDivKey INT)
BEGIN
  DELETE FROM galnozo.member_coaching WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
  INSERT INTO galnozo.member_coaching (UserKey, MemberKey, CoachDay, CoachStep, HealthPlan, HealthIntensity)
    SELECT p_UserKey, p_MemberKey, CoachDay, CoachStep, HealthPlan, HealthIntensity FROM galnozo.coach_template
     WHERE UserKey = p_UserKey AND CoachDivKey = p_CoachDivKey ORDER BY CoachDay, CoachStep;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_COACHING_DELETE(p_UserKey INT, p_MemberKey INT, p_CoachingKey INT)
BEGIN
  DELETE FROM galnozo.member_coaching WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND CoachingKey = p_CoachingKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_COACHING_DELETE_ALL(p_UserKey INT, p_MemberKey INT)
BEGIN
  DELETE FROM galnozo.member_coaching WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- body composition
-- Each measurement is its own row (history for the charts); the member's next check day follows
-- the newest one.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_BODY_INSERT(p_UserKey INT, p_BodyKey INT, p_MemberKey INT, p_CoachUserName VARCHAR(50),
  p_NextCheckDate DATETIME, p_BodyCoaching VARCHAR(2000), p_RegDate DATETIME, p_Width DECIMAL(6,1), p_Weight DECIMAL(6,1), p_Age INT,
  p_SkeletalMuscleMass DECIMAL(6,1), p_BodyFatMass DECIMAL(6,1), p_TotalBodyWater DECIMAL(6,1), p_FatFreeMass DECIMAL(6,1),
  p_Protein DECIMAL(6,1), p_Mineral DECIMAL(6,1), p_BMI DECIMAL(6,1), p_PercentBodyFat DECIMAL(6,1), p_WaistHipRatio DECIMAL(6,2),
  p_BasalMetabolicRatio DECIMAL(7,1), p_ViscaeralFat DECIMAL(6,1), p_FitnessScore DECIMAL(6,1), p_BodyMemo VARCHAR(2000))
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_BodyKey, 0);
  IF vKey > 0 THEN
    UPDATE galnozo.member_body SET CoachUserName = IFNULL(p_CoachUserName, ''), NextCheckDate = p_NextCheckDate,
           BodyCoaching = IFNULL(p_BodyCoaching, ''), RegDate = IFNULL(p_RegDate, RegDate), Width = IFNULL(p_Width, 0),
           Weight = IFNULL(p_Weight, 0), Age = IFNULL(p_Age, 0), SkeletalMuscleMass = IFNULL(p_SkeletalMuscleMass, 0),
           BodyFatMass = IFNULL(p_BodyFatMass, 0), TotalBodyWater = IFNULL(p_TotalBodyWater, 0), FatFreeMass = IFNULL(p_FatFreeMass, 0),
           Protein = IFNULL(p_Protein, 0), Mineral = IFNULL(p_Mineral, 0), BMI = IFNULL(p_BMI, 0), PercentBodyFat = IFNULL(p_PercentBodyFat, 0),
           WaistHipRatio = IFNULL(p_WaistHipRatio, 0), BasalMetabolicRatio = IFNULL(p_BasalMetabolicRatio, 0),
           ViscaeralFat = IFNULL(p_ViscaeralFat, 0), FitnessScore = IFNULL(p_FitnessScore, 0), BodyMemo = IFNULL(p_BodyMemo, '')
     WHERE UserKey = p_UserKey AND BodyKey = vKey;
  ELSE
    INSERT INTO galnozo.member_body (UserKey, MemberKey, RegDate, NextCheckDate, CoachUserName, BodyCoaching, BodyMemo, Width, Weight, Age,
                                     SkeletalMuscleMass, BodyFatMass, TotalBodyWater, FatFreeMass, Protein, Mineral, BMI, PercentBodyFat,
                                     WaistHipRatio, BasalMetabolicRatio, ViscaeralFat, FitnessScore)
      VALUES (p_UserKey, p_MemberKey, IFNULL(p_RegDate, NOW()), p_NextCheckDate, IFNULL(p_CoachUserName, ''), IFNULL(p_BodyCoaching, ''),
              IFNULL(p_BodyMemo, ''), IFNULL(p_Width, 0), IFNULL(p_Weight, 0), IFNULL(p_Age, 0), IFNULL(p_SkeletalMuscleMass, 0),
              IFNULL(p_BodyFatMass, 0), IFNULL(p_TotalBodyWater, 0), IFNULL(p_FatFreeMass, 0), IFNULL(p_Protein, 0), IFNULL(p_Mineral, 0),
              IFNULL(p_BMI, 0), IFNULL(p_PercentBodyFat, 0), IFNULL(p_WaistHipRatio, 0), IFNULL(p_BasalMetabolicRatio, 0),
              IFNULL(p_ViscaeralFat, 0), IFNULL(p_FitnessScore, 0));
    SET vKey = LAST_INSERT_ID();
  END IF;
  UPDATE galnozo.member m SET m.BodyCheckDay = (SELECT b.NextCheckDate FROM galnozo.member_body b WHERE b.MemberKey = m.MemberKey
                                                ORDER BY b.RegDate DESC, b.BodyKey DESC LIMIT 1)
   WHERE m.UserKey = p_UserKey AND m.MemberKey = (SELECT MemberKey FROM galnozo.member_body WHERE BodyKey = vKey);
  SELECT vKey AS BodyKey;
END //

-- One member's history (oldest first, as the chart runs) or every member's measurements in the period.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_BODY_SELECT(p_UserKey INT, p_BodyKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_MemberKey INT, p_StartDate DATETIME, p_EndDate DATETIME, p_MemberStatus VARCHAR(10), p_MemberGroupKey VARCHAR(10),
  p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT b.BodyKey, b.MemberKey, b.RegDate, b.NextCheckDate, b.CoachUserName, b.BodyCoaching, b.BodyMemo, b.Width, b.Weight, b.Age,
         b.SkeletalMuscleMass, b.BodyFatMass, b.TotalBodyWater, b.FatFreeMass, b.Protein, b.Mineral, b.BMI, b.PercentBodyFat,
         b.WaistHipRatio, b.BasalMetabolicRatio, b.ViscaeralFat, b.FitnessScore,
         m.Gender, m.MemberNo, m.MemberName, m.NickName AS Nickname, m.Mobile
    FROM galnozo.member_body b JOIN galnozo.member m ON m.MemberKey = b.MemberKey
   WHERE b.UserKey = p_UserKey
     AND (IFNULL(p_BodyKey, 0) = 0 OR b.BodyKey = p_BodyKey)
     AND (IFNULL(p_MemberKey, 0) = 0 OR b.MemberKey = p_MemberKey)
     AND (p_StartDate IS NULL OR b.RegDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR b.RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_MemberStatus, '') = '' OR m.MemberStatus = p_MemberStatus)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY IF(IFNULL(p_MemberKey, 0) = 0, -UNIX_TIMESTAMP(b.RegDate), UNIX_TIMESTAMP(b.RegDate)), b.BodyKey;
END //

-- Defaults for a new measurement: birth year and gender, height and weight of the last one.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_BODY_SELECT_RECENT(p_UserKey INT, p_MemberKey INT)
BEGIN
  SELECT m.BirthYear, m.Gender,
         IFNULL((SELECT CAST(b.Width AS CHAR) FROM galnozo.member_body b WHERE b.MemberKey = m.MemberKey ORDER BY b.RegDate DESC, b.BodyKey DESC LIMIT 1), '') AS Width,
         IFNULL((SELECT CAST(b.Weight AS CHAR) FROM galnozo.member_body b WHERE b.MemberKey = m.MemberKey ORDER BY b.RegDate DESC, b.BodyKey DESC LIMIT 1), '') AS Weight
    FROM galnozo.member m WHERE m.UserKey = p_UserKey AND m.MemberKey = p_MemberKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_BODY_DELETE(p_UserKey INT, p_BodyKey INT)
BEGIN
  DELETE FROM galnozo.member_body WHERE UserKey = p_UserKey AND BodyKey = p_BodyKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- reservations
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RESERVEROOM_SELECT(p_UserKey INT, p_ReserveRoomKey INT)
BEGIN
  SELECT ReserveRoomKey, ReserveRoomName FROM galnozo.reserve_room
   WHERE UserKey = p_UserKey AND (IFNULL(p_ReserveRoomKey, 0) = 0 OR ReserveRoomKey = p_ReserveRoomKey)
   ORDER BY ReserveRoomKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RESERVEROOM_INSERT(p_UserKey INT, p_ReserveRoomKey INT, p_ReserveRoomName VARCHAR(50))
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_ReserveRoomKey, 0);
  IF EXISTS (SELECT 1 FROM galnozo.reserve_room WHERE UserKey = p_UserKey AND ReserveRoomName = p_ReserveRoomName AND ReserveRoomKey <> vKey) THEN
    SET vKey = -1;
  ELSEIF vKey > 0 THEN
    UPDATE galnozo.reserve_room SET ReserveRoomName = p_ReserveRoomName WHERE UserKey = p_UserKey AND ReserveRoomKey = vKey;
  ELSE
    INSERT INTO galnozo.reserve_room (UserKey, ReserveRoomName) VALUES (p_UserKey, p_ReserveRoomName);
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS ReserveRoomKey;
END //

-- A room still named by a slot is kept (0); else deleted (1).
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RESERVEROOM_DELETE(p_UserKey INT, p_ReserveRoomKey INT)
BEGIN
  IF NOT EXISTS (SELECT 1 FROM galnozo.reserve_time WHERE UserKey = p_UserKey AND ReserveRoomKey = p_ReserveRoomKey) THEN
    DELETE FROM galnozo.reserve_room WHERE UserKey = p_UserKey AND ReserveRoomKey = p_ReserveRoomKey;
  END IF;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RESERVETIME_DELETE(p_UserKey INT, p_ReserveTimeKey INT)
BEGIN
  DELETE FROM galnozo.reserve_time WHERE UserKey = p_UserKey AND ReserveTimeKey = p_ReserveTimeKey;
  SELECT ROW_COUNT() AS Result;
END //

-- A slot: start day and time, last day and end time (UnlimitTF: no last day), weekdays, capacity.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RESERVETIME_SELECT(p_UserKey INT, p_ReserveTimeKey INT)
BEGIN
  SELECT t.ReserveTimeKey, t.StartDate, t.EndDate, t.UnlimitTF, t.ReserveRoomKey, IFNULL(r.ReserveRoomName, '') AS ReserveRoomName,
         t.CoachUserName, t.MemberLimit, t.SunTF, t.MonTF, t.TueTF, t.WedTF, t.ThuTF, t.FriTF, t.SatTF, t.UseTF
    FROM galnozo.reserve_time t LEFT JOIN galnozo.reserve_room r ON r.ReserveRoomKey = t.ReserveRoomKey
   WHERE t.UserKey = p_UserKey AND (IFNULL(p_ReserveTimeKey, 0) = 0 OR t.ReserveTimeKey = p_ReserveTimeKey)
   ORDER BY TIME(t.StartDate), t.ReserveTimeKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RESERVETIME_INSERT(p_UserKey INT, p_ReserveTimeKey INT, p_StartDate DATETIME, p_EndDate DATETIME,
  p_UnlimitTF BOOLEAN, p_ReserveRoomKey INT, p_CoachUserName VARCHAR(50), p_MemberLimit INT, p_SunTF BOOLEAN, p_MonTF BOOLEAN,
  p_TueTF BOOLEAN, p_WedTF BOOLEAN, p_ThuTF BOOLEAN, p_FriTF BOOLEAN, p_SatTF BOOLEAN, p_UseTF BOOLEAN)
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_ReserveTimeKey, 0);
  IF vKey > 0 THEN
    UPDATE galnozo.reserve_time SET StartDate = p_StartDate, EndDate = p_EndDate, UnlimitTF = IFNULL(p_UnlimitTF, FALSE),
           ReserveRoomKey = IFNULL(p_ReserveRoomKey, 0), CoachUserName = IFNULL(p_CoachUserName, ''), MemberLimit = IFNULL(p_MemberLimit, 0),
           SunTF = IFNULL(p_SunTF, FALSE), MonTF = IFNULL(p_MonTF, FALSE), TueTF = IFNULL(p_TueTF, FALSE), WedTF = IFNULL(p_WedTF, FALSE),
           ThuTF = IFNULL(p_ThuTF, FALSE), FriTF = IFNULL(p_FriTF, FALSE), SatTF = IFNULL(p_SatTF, FALSE), UseTF = IFNULL(p_UseTF, TRUE)
     WHERE UserKey = p_UserKey AND ReserveTimeKey = vKey;
  ELSE
    INSERT INTO galnozo.reserve_time (UserKey, StartDate, EndDate, UnlimitTF, ReserveRoomKey, CoachUserName, MemberLimit,
                                      SunTF, MonTF, TueTF, WedTF, ThuTF, FriTF, SatTF, UseTF)
      VALUES (p_UserKey, p_StartDate, p_EndDate, IFNULL(p_UnlimitTF, FALSE), IFNULL(p_ReserveRoomKey, 0), IFNULL(p_CoachUserName, ''),
              IFNULL(p_MemberLimit, 0), IFNULL(p_SunTF, FALSE), IFNULL(p_MonTF, FALSE), IFNULL(p_TueTF, FALSE), IFNULL(p_WedTF, FALSE),
              IFNULL(p_ThuTF, FALSE), IFNULL(p_FriTF, FALSE), IFNULL(p_SatTF, FALSE), IFNULL(p_UseTF, TRUE));
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS ReserveTimeKey;
END //

-- The slots open on the day (in use, within their days, on that weekday), with the day's times and
-- ReserveCount = bookings of the slot that day that are not cancelled, against MemberLimit.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RESERVETIME_SELECT_RESERVE(p_UserKey INT, p_ReserveDate DATETIME, p_ReserveTimeKey INT)
BEGIN
  DECLARE vDay DATE DEFAULT DATE(IFNULL(p_ReserveDate, NOW()));
  SELECT t.ReserveTimeKey, TIMESTAMP(vDay, TIME(t.StartDate)) AS StartDate, TIMESTAMP(vDay, TIME(t.EndDate)) AS EndDate,
         IFNULL(r.ReserveRoomName, '') AS ReserveRoomName, t.CoachUserName, t.MemberLimit,
         (SELECT COUNT(*) FROM galnozo.member_reserve v WHERE v.ReserveTimeKey = t.ReserveTimeKey AND v.ReserveDate = vDay
           AND v.ReserveStatus <> '취소') AS ReserveCount
    FROM galnozo.reserve_time t LEFT JOIN galnozo.reserve_room r ON r.ReserveRoomKey = t.ReserveRoomKey
   WHERE t.UserKey = p_UserKey AND t.UseTF AND DATE(t.StartDate) <= vDay AND (t.UnlimitTF OR DATE(t.EndDate) >= vDay)
     AND (IFNULL(p_ReserveTimeKey, 0) = 0 OR t.ReserveTimeKey = p_ReserveTimeKey)
     AND ELT(DAYOFWEEK(vDay), t.SunTF, t.MonTF, t.TueTF, t.WedTF, t.ThuTF, t.FriTF, t.SatTF)
   ORDER BY TIME(t.StartDate), t.ReserveTimeKey;
END //

-- New booking (ReserveKey 0) or edit; -2 when the member already holds a booking of that slot that
-- day. The capacity is counted by the slot list; staff may overbook after confirming, the kiosk not.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_RESERVE_INSERT(p_UserKey INT, p_ReserveKey INT, p_MemberKey INT, p_ReserveStatus VARCHAR(10),
  p_ReserveTimeKey INT, p_ReserveDate DATETIME, p_EtcMemo VARCHAR(500))
BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_ReserveKey, 0);
  IF NOT EXISTS (SELECT 1 FROM galnozo.reserve_time WHERE UserKey = p_UserKey AND ReserveTimeKey = p_ReserveTimeKey)
     OR NOT EXISTS (SELECT 1 FROM galnozo.member WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey) THEN
    SET vKey = -1;
  ELSEIF IFNULL(p_ReserveStatus, '예약') <> '취소' AND EXISTS (SELECT 1 FROM galnozo.member_reserve WHERE MemberKey = p_MemberKey
          AND ReserveTimeKey = p_ReserveTimeKey AND ReserveDate = DATE(p_ReserveDate) AND ReserveStatus <> '취소' AND ReserveKey <> vKey) THEN
    SET vKey = -2;
  ELSEIF vKey > 0 THEN
    UPDATE galnozo.member_reserve SET ReserveStatus = IFNULL(p_ReserveStatus, '예약'), ReserveTimeKey = p_ReserveTimeKey,
           ReserveDate = DATE(p_ReserveDate), EtcMemo = IFNULL(p_EtcMemo, '') WHERE UserKey = p_UserKey AND ReserveKey = vKey;
  ELSE
    INSERT INTO galnozo.member_reserve (UserKey, MemberKey, ReserveTimeKey, ReserveDate, ReserveStatus, EtcMemo)
      VALUES (p_UserKey, p_MemberKey, p_ReserveTimeKey, DATE(p_ReserveDate), IFNULL(p_ReserveStatus, '예약'), IFNULL(p_EtcMemo, ''));
    SET vKey = LAST_INSERT_ID();
  END IF;
  SELECT vKey AS ReserveKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_RESERVE_SELECT(p_UserKey INT, p_ReserveKey INT, p_MemberKey INT, p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
  SELECT v.ReserveKey, v.MemberKey, v.ReserveStatus, v.ReserveDate, v.ReserveTimeKey, v.EtcMemo,
         TIMESTAMP(v.ReserveDate, TIME(t.StartDate)) AS StartDate, TIMESTAMP(v.ReserveDate, TIME(t.EndDate)) AS EndDate,
         IFNULL(r.ReserveRoomName, '') AS ReserveRoomName, IFNULL(t.CoachUserName, '') AS CoachUserName
    FROM galnozo.member_reserve v
    LEFT JOIN galnozo.reserve_time t ON t.ReserveTimeKey = v.ReserveTimeKey
    LEFT JOIN galnozo.reserve_room r ON r.ReserveRoomKey = t.ReserveRoomKey
   WHERE v.UserKey = p_UserKey AND (IFNULL(p_ReserveKey, 0) = 0 OR v.ReserveKey = p_ReserveKey)
     AND (IFNULL(p_MemberKey, 0) = 0 OR v.MemberKey = p_MemberKey)
     AND (p_StartDate IS NULL OR v.ReserveDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR v.ReserveDate <= DATE(p_EndDate))
   ORDER BY v.ReserveDate DESC, TIME(t.StartDate);
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_RESERVE_SELECT_LIST(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN, p_ReserveTimeKey INT,
  p_StartDate DATETIME, p_EndDate DATETIME, p_MemberStatus VARCHAR(10), p_MemberGroupKey VARCHAR(10), p_UserName VARCHAR(50),
  p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT v.ReserveKey, m.MemberKey, m.MemberNo, m.MemberName, m.NickName AS Nickname, m.MemberStatus, m.UserName, m.RegDate, m.Mobile,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, 0) AS GroupBackColor,
         v.ReserveStatus, v.ReserveDate, v.ReserveTimeKey, v.EtcMemo,
         TIMESTAMP(v.ReserveDate, TIME(t.StartDate)) AS StartDate, TIMESTAMP(v.ReserveDate, TIME(t.EndDate)) AS EndDate,
         IFNULL(r.ReserveRoomName, '') AS ReserveRoomName, IFNULL(t.CoachUserName, '') AS CoachUserName
    FROM galnozo.member_reserve v
    JOIN galnozo.member m ON m.MemberKey = v.MemberKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
    LEFT JOIN galnozo.reserve_time t ON t.ReserveTimeKey = v.ReserveTimeKey
    LEFT JOIN galnozo.reserve_room r ON r.ReserveRoomKey = t.ReserveRoomKey
   WHERE v.UserKey = p_UserKey AND (IFNULL(p_ReserveTimeKey, 0) = 0 OR v.ReserveTimeKey = p_ReserveTimeKey)
     AND (p_StartDate IS NULL OR v.ReserveDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR v.ReserveDate <= DATE(p_EndDate))
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_MemberStatus, '') = '' OR m.MemberStatus = p_MemberStatus)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY v.ReserveDate, TIME(t.StartDate), m.MemberName;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_RESERVE_DELETE(p_UserKey INT, p_ReserveKey INT)
BEGIN
  DELETE FROM galnozo.member_reserve WHERE UserKey = p_UserKey AND ReserveKey = p_ReserveKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_RESERVE_DELETE_MEMBER(p_UserKey INT, p_MemberKey INT, p_ReserveTimeKey INT, p_ReserveDate DATETIME)
BEGIN
  DELETE FROM galnozo.member_reserve WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND ReserveTimeKey = p_ReserveTimeKey
     AND ReserveDate = DATE(p_ReserveDate);
  SELECT ROW_COUNT() AS Result;
END //

DELIMITER ;
