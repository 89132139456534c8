-- Stand-in procedures on the path from start to the main window.
-- The data server (Program.vb) calls each with every parameter it
-- declares: parameter p_X takes the request's field X, and a field the request left out is NULL.
-- Filters treat NULL (and the code's own "all" values) as no filter.

DELIMITER //

-- ---------------------------------------------------------------- start-up (vendor side)
-- No SQL Server logins: the client keeps to the HTTP path.
CREATE OR REPLACE PROCEDURE galnozo.CS_DEF_SERVER_SELECT()
BEGIN
  SELECT ConnId, ConnPwd, ServerAddr, ServerKey, ConnDb FROM CO_CALROFEN.server WHERE ServerKey BETWEEN 0 AND 3;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_SERVER_SELECT()
BEGIN
  SELECT ConnId, ConnPwd, ServerAddr, ServerKey, ConnDb FROM CO_CALROFEN.server WHERE ServerKey IN (1, 2);
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_DEF_FTP_SELECT(p_ProjectKey INT)
BEGIN
  SELECT FtpDiv, FtpHost, FtpId, FtpPwd, FtpPort, FtpDirBase FROM CO_CALROFEN.ftp WHERE ProjectKey = p_ProjectKey;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_DEF_FCM_SELECT(p_ProjectKey INT)
BEGIN
  SELECT FcmApiKey, FcmSenderId FROM CO_CALROFEN.fcm WHERE ProjectKey = p_ProjectKey;
END //

-- The programs' error reports (RcReport), kept for reading back.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_ERRORREPORT_INSERT(p_ProgramName VARCHAR(100), p_ComputerName VARCHAR(100),
  p_ComputerIP VARCHAR(64), p_UserName VARCHAR(100), p_Sender VARCHAR(300), p_Message TEXT, p_Trace TEXT,
  p_Version VARCHAR(50), p_Memo TEXT)
BEGIN
  INSERT INTO CO_CALROFEN.errorreport (ProgramName, ComputerName, ComputerIP, UserName, Sender, Message, Trace, Version, Memo)
  VALUES (p_ProgramName, p_ComputerName, p_ComputerIP, p_UserName, p_Sender, p_Message, p_Trace, p_Version, p_Memo);
  SELECT LAST_INSERT_ID() AS ReportKey;
END //

-- Connectivity probe after a failed login: non-zero when the service and its database answer.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_SERVER_STATUS_SELECT()
BEGIN
  SELECT COUNT(*) AS ServerStatus FROM galnozo.account;
END //

-- ---------------------------------------------------------------- login
-- No row: no such id/password. UserKey -1: the account is restricted. InvalidIp 1: the account asks
-- for mobile confirmation (UnknownIpMobileTF) and this address was never confirmed.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOGIN(p_UserEmailId VARCHAR(100), p_UserPwd VARCHAR(64),
  p_PcVersion VARCHAR(40), p_UserIp VARCHAR(64), p_UserLocal VARCHAR(200))
BEGIN
  DECLARE vUserKey INT DEFAULT 0;
  DECLARE vLoginKey INT DEFAULT 0;
  DECLARE vBlock, vAskIp BOOLEAN DEFAULT 0;
  DECLARE vInvalid INT DEFAULT 0;
  DECLARE CONTINUE HANDLER FOR NOT FOUND BEGIN END;

  SELECT UserKey, BlockTF, UnknownIpMobileTF INTO vUserKey, vBlock, vAskIp FROM galnozo.account
   WHERE UserEmailId = p_UserEmailId AND LOWER(UserPwd) = LOWER(p_UserPwd);
  IF vUserKey = 0 THEN
    SELECT s.UserKey, s.LoginKey, a.BlockTF OR NOT s.UseTF, a.UnknownIpMobileTF INTO vUserKey, vLoginKey, vBlock, vAskIp
      FROM galnozo.staff_login s JOIN galnozo.account a ON a.UserKey = s.UserKey
     WHERE s.LoginId = p_UserEmailId AND LOWER(s.LoginPwd) = LOWER(p_UserPwd);
  END IF;

  IF vUserKey > 0 AND vBlock THEN
    SELECT '' AS AuthId, -1 AS UserKey, FALSE AS AdminTF, 0 AS LoginKey, '' AS CompanyTitle, '' AS UserName,
           '' AS UserTel, '' AS UserMobile, '' AS UserGcmRegId, '' AS GcmRegId, FALSE AS WhiteTF,
           FALSE AS SpamWarnTF, FALSE AS SpamBlockTF, FALSE AS NameAuthTF, 0 AS LoginCount, 0 AS InvalidIp;
  ELSEIF vUserKey > 0 THEN
    IF vAskIp AND NOT EXISTS (SELECT 1 FROM galnozo.login_ip WHERE UserKey = vUserKey AND LoginKey = vLoginKey AND UserIp = IFNULL(p_UserIp, '')) THEN
      SET vInvalid = 1;
    ELSE
      INSERT INTO galnozo.login_ip (UserKey, LoginKey, UserIp) VALUES (vUserKey, vLoginKey, IFNULL(p_UserIp, ''))
        ON DUPLICATE KEY UPDATE LastLoginDate = NOW();
    END IF;
    UPDATE galnozo.account SET AuthId = REPLACE(UUID(), '-', ''), LoginCount = LoginCount + IF(vLoginKey = 0, 1, 0) WHERE UserKey = vUserKey;
    UPDATE galnozo.staff_login SET LoginCount = LoginCount + 1, LastLoginDate = NOW() WHERE LoginKey = vLoginKey;
    INSERT INTO galnozo.login_log (UserKey, LoginKey, UserIp, UserLocal, PcVersion)
      VALUES (vUserKey, vLoginKey, IFNULL(p_UserIp, ''), IFNULL(p_UserLocal, ''), IFNULL(p_PcVersion, ''));
    SELECT a.AuthId, a.UserKey, a.AdminTF, vLoginKey AS LoginKey, a.CompanyTitle,
           IFNULL(s.LoginName, a.UserName) AS UserName, a.UserTel, a.UserMobile, a.UserGcmRegId,
           IFNULL(s.GcmRegId, a.UserGcmRegId) AS GcmRegId, a.WhiteTF, a.SpamWarnTF, a.SpamBlockTF, a.NameAuthTF,
           IFNULL(s.LoginCount, a.LoginCount) AS LoginCount, vInvalid AS InvalidIp
      FROM galnozo.account a LEFT JOIN galnozo.staff_login s ON s.LoginKey = vLoginKey
     WHERE a.UserKey = vUserKey;
  END IF;
END //

-- The address confirmed by mobile authentication.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOG_LOGIN_INSERT(p_UserKey INT, p_LoginKey INT, p_UserIp VARCHAR(64))
BEGIN
  INSERT INTO galnozo.login_ip (UserKey, LoginKey, UserIp) VALUES (p_UserKey, IFNULL(p_LoginKey, 0), IFNULL(p_UserIp, ''))
    ON DUPLICATE KEY UPDATE LastLoginDate = NOW();
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOGINUSER_SELECT(p_UserKey INT, p_LoginKey INT)
BEGIN
  SELECT LoginKey, LoginId, LoginName, UseTF, MobileTF, LastLoginDate, LoginCount, MemberListTF, MemberProgramTF,
         MemberPaymentTF, MenuAttendTF, MenuPaymentTF, MenuStatusTF, PermitMemberAddTF, PermitMemberRemoveTF,
         SmsTF, ExcelTF, PrintTF
    FROM galnozo.staff_login
   WHERE UserKey = p_UserKey AND (IFNULL(p_LoginKey, 0) = 0 OR LoginKey = p_LoginKey)
   ORDER BY LoginKey;
END //

-- ---------------------------------------------------------------- login settings (FUNC_LOGIN, VARS_COMBO)
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SENDERNUM_SELECT_COMBO(p_UserKey INT)
BEGIN
  SELECT SenderKey, IF(SenderName = '', SenderNumber, CONCAT(SenderNumber, ' (', SenderName, ')')) AS SenderText,
         SenderNumber, FakePreventTF
    FROM galnozo.sender_number
   WHERE UserKey = p_UserKey AND UseTF AND NOT BlockTF AND (LimitDate IS NULL OR LimitDate >= CURDATE())
   ORDER BY SenderKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_GROUP_SELECT(p_UserKey INT, p_GroupKey INT)
BEGIN
  SELECT GroupKey, GroupName, GroupBackColor, GroupBackColor AS ComboBackColor
    FROM galnozo.member_group
   WHERE UserKey = p_UserKey AND (IFNULL(p_GroupKey, 0) = 0 OR GroupKey = p_GroupKey)
   ORDER BY SortOrder, GroupKey;
END //

-- The owner (key -1: the combos' header row holds 0, RcCode.fnGetComboTextValue) and the staff logins in use.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOGINUSER_SELECT_COMBO(p_UserKey INT)
BEGIN
  SELECT -1 AS LoginKey, UserName AS LoginName, UserGcmRegId AS GcmRegId FROM galnozo.account WHERE UserKey = p_UserKey
  UNION ALL
  SELECT LoginKey, LoginName, GcmRegId FROM galnozo.staff_login WHERE UserKey = p_UserKey AND UseTF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_REGREASON_SELECT(p_UserKey INT, p_RegReasonKey INT)
BEGIN
  SELECT RegReasonKey, RegReason FROM galnozo.reg_reason
   WHERE UserKey = p_UserKey AND (IFNULL(p_RegReasonKey, 0) = 0 OR RegReasonKey = p_RegReasonKey)
   ORDER BY SortOrder, RegReasonKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ADVERCHANNEL_SELECT(p_UserKey INT, p_AdverChannelKey INT)
BEGIN
  SELECT AdverChannelKey, AdverChannel FROM galnozo.adver_channel
   WHERE UserKey = p_UserKey AND (IFNULL(p_AdverChannelKey, 0) = 0 OR AdverChannelKey = p_AdverChannelKey)
   ORDER BY SortOrder, AdverChannelKey;
END //

-- An account with a confirmed owner that has been in use for 30 days is cleared of the
-- duplicate-registration block (WhiteTF).
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_UPDATE_AUTO_WHITE(p_UserKey INT)
BEGIN
  UPDATE galnozo.account SET WhiteTF = 1
   WHERE UserKey = p_UserKey AND NOT WhiteTF AND NameAuthTF AND RegDate < NOW() - INTERVAL 30 DAY;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KSCAT_SELECT(p_UserKey INT)
BEGIN
  SELECT KsCatStatus, KsComTitle, KsComName, KsComNum, KsComTel, KsComAddr, KsPrintRefundMent, KsPrintReceiptMent,
         KsPrintComTF, KsPrintMemberTF, KsPrintPayServiceTF, KsPrintPointTF, KsPrintBarCodeTF, KsPrintBarCodeType,
         KsSignType, KsCatStatusText, KsCatErrMsg, KsCatErrDetail, KsVatEmail
    FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE CO_PG.CS_MERCHANT_SELECT(p_ProjectKey INT, p_UserKey INT)
BEGIN
  SELECT MerchantStatus, mid, LicenseKey, CancelPwd FROM CO_PG.pg_merchant
   WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_CID_SELECT(p_UserKey INT)
BEGIN
  SELECT UnRegSmsSendTF, UnRegSmsNumber, UnRegSmsMessage FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RECORDON_SELECT(p_UserKey INT)
BEGIN
  SELECT RecordOnStatus, RecordOnPath FROM galnozo.tenant_settings WHERE UserKey = p_UserKey AND RecordOnStatus <> '';
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ETCINFO_SELECT(p_UserKey INT)
BEGIN
  SELECT a.SmsEventTF, a.SmsEventDate, t.Etc1Name, t.Etc2Name, t.CashPerPoint, t.CreditPerPoint, t.OneMonthCase,
         t.AttendEndMemberTF
    FROM galnozo.tenant_settings t JOIN galnozo.account a ON a.UserKey = t.UserKey
   WHERE t.UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOPUSH_SELECT(p_UserKey INT)
BEGIN
  SELECT PushLoginTF, PushNewMemTF, PushPaymentTF, PushNewAttendTF, PushDelayTF
    FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

-- Every message kind, with the account's settings where it has saved them.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_AUTOSMS_SELECT(p_UserKey INT, p_SmsType INT)
BEGIN
  SELECT t.SmsType, IFNULL(a.Sender, '') AS Sender, IFNULL(a.SendTime, 0) AS SendTime,
         IFNULL(a.SmsMessage, t.DefaultMessage) AS SmsMessage, IFNULL(a.UseTF, FALSE) AS UseTF,
         IFNULL(a.LmsTF, FALSE) AS LmsTF, t.SmsTypeName, t.SmsTypeDesc, t.DefaultMessage,
         IFNULL(a.RealTimeSendTF, FALSE) AS RealTimeSendTF, t.ValidTF
    FROM galnozo.sms_type t LEFT JOIN galnozo.auto_sms a ON a.SmsType = t.SmsType AND a.UserKey = p_UserKey
   WHERE p_SmsType IS NULL OR t.SmsType = p_SmsType
   ORDER BY t.SmsType;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SERVERSET_SELECT(p_UserKey INT)
BEGIN
  SELECT Ars080Number FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_WORKLOG_INSERT(p_UserKey INT, p_LoginKey INT, p_WorkDiv INT,
  p_WorkLog TEXT, p_MemberKey INT, p_AdminTF BOOLEAN)
BEGIN
  INSERT INTO galnozo.worklog (UserKey, LoginKey, WorkDiv, WorkLog, MemberKey, AdminTF)
    VALUES (p_UserKey, IFNULL(p_LoginKey, 0), IFNULL(p_WorkDiv, 0), IFNULL(p_WorkLog, ''), IFNULL(p_MemberKey, 0), IFNULL(p_AdminTF, FALSE));
  SELECT LAST_INSERT_ID() AS WorkKey;
END //

-- ---------------------------------------------------------------- main window
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_COUNT(p_UserKey INT)
BEGIN
  SELECT COUNT(*) AS MemberCount FROM galnozo.member WHERE UserKey = p_UserKey AND NOT DeleteTF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SELECT(p_UserKey INT)
BEGIN
  SELECT UserKey, SmsMoney, SenderLimit, UserEmailId, UserName, UserTel, UserMobile, UserEmail, UserDivKey,
         UserAddrIdx, RegDate, SmsEventTF, SmsEventDate, CompanyTitle, MemberLimit
    FROM galnozo.account WHERE UserKey = p_UserKey;
END //

-- The newest notice after the last one read.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_NOTICE_SELECT_NEW(p_ProgramCode VARCHAR(30), p_NoticeKey INT)
BEGIN
  SELECT NoticeKey FROM CO_CALROFEN.vendor_notice
   WHERE ProgramCode = p_ProgramCode AND NoticeKey > IFNULL(p_NoticeKey, 0)
   ORDER BY NoticeKey DESC LIMIT 1;
END //

-- Sender numbers whose validity ends within 10 days.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SENDERNUM_SELECT_EXPIRE(p_UserKey INT)
BEGIN
  SELECT COUNT(*) AS ExpireCount FROM galnozo.sender_number
   WHERE UserKey = p_UserKey AND UseTF AND LimitDate BETWEEN CURDATE() AND CURDATE() + INTERVAL 10 DAY;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SPAM_UPDATE_RELEASE(p_UserKey INT)
BEGIN
  UPDATE galnozo.account SET SpamWarnTF = 0 WHERE UserKey = p_UserKey AND SpamWarnTF;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- home screen
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_NOTICE_SELECT(p_ProgramCode VARCHAR(30), p_StartDate DATETIME, p_EndDate DATETIME,
  p_SearchKeyword VARCHAR(100), p_ReadTF BOOLEAN, p_NoticeKey INT)
BEGIN
  IF IFNULL(p_ReadTF, FALSE) AND p_NoticeKey > 0 THEN
    UPDATE CO_CALROFEN.vendor_notice SET ReadCount = ReadCount + 1 WHERE NoticeKey = p_NoticeKey;
  END IF;
  SELECT NoticeKey, RegDate, NoticeTitle, ReadCount, NoticeContents, LinkTitle, LinkUrl
    FROM CO_CALROFEN.vendor_notice
   WHERE (p_ProgramCode IS NULL OR ProgramCode = p_ProgramCode)   -- frmNotice asks by key alone
     AND (IFNULL(p_NoticeKey, 0) = 0 OR NoticeKey = p_NoticeKey)
     AND (p_StartDate IS NULL OR RegDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR NoticeTitle LIKE CONCAT('%', p_SearchKeyword, '%') OR NoticeContents LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY NoticeKey DESC;
END //

-- Every day of the month up to today, as the weather service keeps one report a day; a day with no stored
-- report answers an empty text.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_WEATHER_SELECT(p_RegYear INT, p_RegMonth INT)
BEGIN
  DECLARE vFirst DATE DEFAULT MAKEDATE(p_RegYear, 1) + INTERVAL (p_RegMonth - 1) MONTH;
  SELECT s.seq AS RegDay, IFNULL(w.WeatherText, '') AS WeatherText
    FROM seq_1_to_31 s LEFT JOIN CO_CALROFEN.weather w ON w.RegDate = vFirst + INTERVAL (s.seq - 1) DAY
   WHERE s.seq <= DAY(LAST_DAY(vFirst)) AND vFirst + INTERVAL (s.seq - 1) DAY <= CURDATE()
   ORDER BY s.seq;
END //

-- Lists of members below show a staff login without MemberListTF only its own members (member.LoginKey).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_SELECT_PAYCAL(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_RegYear INT, p_RegMonth INT)
BEGIN
  SELECT DAY(y.PayDate) AS PayDay, CAST(SUM(y.PayPrice) AS SIGNED) AS PayPrice
    FROM galnozo.member_payment y JOIN galnozo.member m ON m.MemberKey = y.MemberKey
   WHERE y.UserKey = p_UserKey AND YEAR(y.PayDate) = p_RegYear AND MONTH(y.PayDate) = p_RegMonth
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
   GROUP BY DAY(y.PayDate) ORDER BY PayDay;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_PAYCAL(p_UserKey INT, p_RegYear INT, p_RegMonth INT)
BEGIN
  SELECT DAY(AttendDate) AS AttendDay, CAST(SUM(AttendType = 0) AS SIGNED) AS AttendInCount,
         CAST(SUM(AttendType = 1) AS SIGNED) AS AttendOutCount
    FROM galnozo.member_attend
   WHERE UserKey = p_UserKey AND YEAR(AttendDate) = p_RegYear AND MONTH(AttendDate) = p_RegMonth
   GROUP BY DAY(AttendDate) ORDER BY AttendDay;
END //

-- EventDiv 1: birthdays, 2: wedding days.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ANNIDAY_SELECT(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_EventDiv INT, p_EventMonth INT, p_EventDay INT, p_MemberStatus VARCHAR(10), p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT * FROM (
    SELECT MemberKey, MemberNo, MemberName, NickName, Mobile, Gender, IFNULL(EtcMemo, '') AS EtcMemo,
           IF(p_EventDiv = 2, '결혼기념일', '생일') AS EventName,
           IF(p_EventDiv = 2, WeddingYear, BirthYear) AS EventYear,
           IF(p_EventDiv = 2, WeddingMonth, BirthMonth) AS EventMonth,
           IF(p_EventDiv = 2, WeddingDay, BirthDay) AS EventDay
      FROM galnozo.member
     WHERE UserKey = p_UserKey AND NOT DeleteTF
       AND (IFNULL(p_MemberListTF, TRUE) OR LoginKey = p_LoginUserKey)
       AND (IFNULL(p_MemberStatus, '') = '' OR MemberStatus = p_MemberStatus)
       AND (IFNULL(p_SearchKeyword, '') = '' OR MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
  ) e
   WHERE e.EventMonth = p_EventMonth AND e.EventDay > 0 AND (IFNULL(p_EventDay, 0) = 0 OR e.EventDay = p_EventDay)
   ORDER BY e.EventDay, e.MemberName;
END //

-- Members whose last program ended in the month (ended: up to today).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_SECEDE(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_EndDateYear INT, p_EndDateMonth INT)
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.Mobile, m.TelNum, m.FaxNum,
         m.BirthYear, m.BirthMonth, m.BirthDay, m.EtcInfo1, m.EtcInfo2,
         (SELECT IFNULL(SUM(t.MemberPoint), 0) FROM galnozo.member_point t WHERE t.MemberKey = m.MemberKey) AS MemberPoint,
         d.ProductName, p.StartDate, p.EndDate
    FROM galnozo.member m
    JOIN galnozo.member_program p ON p.MemberKey = m.MemberKey
    JOIN galnozo.product d ON d.ProductKey = p.ProductKey
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND YEAR(p.EndDate) = p_EndDateYear AND MONTH(p.EndDate) = p_EndDateMonth AND DATE(p.EndDate) < CURDATE()
     AND NOT EXISTS (SELECT 1 FROM galnozo.member_program q WHERE q.MemberKey = m.MemberKey AND q.EndDate > p.EndDate)
   ORDER BY p.EndDate, m.MemberName;
END //

-- Members whose last program ends later in the month (from today on): the home screen (@EndDateYear,
-- @EndDateMonth). ucMemberList [만기 예정] sends @WillDay instead: running programs that end within
-- @WillDay days or have fewer than @WillCount sessions left (the combo keys are count + 1), with its
-- group/coach/age/gender/keyword filters.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_WILLSECEDE(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_EndDateYear INT, p_EndDateMonth INT, p_WillDay INT, p_WillCount INT, p_MemberGroupKey VARCHAR(10),
  p_UserName VARCHAR(50), p_AgeRange VARCHAR(10), p_Gender VARCHAR(10), p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT m.MemberKey, m.MemberName, m.Gender, m.Mobile, d.ProductName, p.EndDate,
         IF(p.UnlimitTF, -1, p.RemainCount) AS RemainCount,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor
    FROM galnozo.member m
    JOIN galnozo.member_program p ON p.MemberKey = m.MemberKey
    JOIN galnozo.product d ON d.ProductKey = p.ProductKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND IF(p_WillDay IS NULL,
            YEAR(p.EndDate) = p_EndDateYear AND MONTH(p.EndDate) = p_EndDateMonth AND DATE(p.EndDate) >= CURDATE()
            AND NOT EXISTS (SELECT 1 FROM galnozo.member_program q WHERE q.MemberKey = m.MemberKey AND q.EndDate > p.EndDate),
            galnozo.fnProgramStatus(p.ProgramKey) = '진행'
            AND (DATE(p.EndDate) <= CURDATE() + INTERVAL p_WillDay DAY
                 OR (NOT p.UnlimitTF AND p.RemainCount >= 0 AND p.RemainCount < IFNULL(p_WillCount, 0))))
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
     AND (IFNULL(p_AgeRange, '-1') IN ('', '-1') OR m.AgeRange = p_AgeRange)
     AND (IFNULL(p_Gender, '-1') IN ('', '-1') OR m.Gender = p_Gender)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY p.EndDate, m.MemberName;
END //

-- Member list with the code's filters: status '' = all, group/age/gender "0"/"-1"/"-1" = all,
-- age range = the decade entered (member.AgeRange), gender 1 male / 0 female.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_DETAIL(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_RegDateYear INT, p_RegDateMonth INT, p_RegDateDay INT, p_MemberStatus VARCHAR(10), p_MemberGroupKey VARCHAR(10),
  p_UserName VARCHAR(50), p_AgeRange VARCHAR(10), p_Gender VARCHAR(10), p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.AgeRange, m.Mobile, m.TelNum, m.FaxNum,
         m.MemberAddr, m.Email, m.Homepage, IFNULL(m.EtcMemo, '') AS EtcMemo, m.SmsTF, m.AdverTF,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
         (SELECT IFNULL(SUM(t.MemberPoint), 0) FROM galnozo.member_point t WHERE t.MemberKey = m.MemberKey) AS MemberPoint,
         m.EtcInfo1, m.EtcInfo2, m.LastSmsMessage, m.BirthYear, m.BirthMonth, m.BirthDay,
         IFNULL(r.RegReason, '') AS RegReason, IFNULL(c.AdverChannel, '') AS AdverChannel, m.RegDate, m.MemberStatus
    FROM galnozo.member m
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
    LEFT JOIN galnozo.reg_reason r ON r.RegReasonKey = m.RegReasonKey
    LEFT JOIN galnozo.adver_channel c ON c.AdverChannelKey = m.AdverChannelKey
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (p_RegDateYear IS NULL OR YEAR(m.RegDate) = p_RegDateYear)
     AND (p_RegDateMonth IS NULL OR MONTH(m.RegDate) = p_RegDateMonth)
     AND (p_RegDateDay IS NULL OR DAY(m.RegDate) = p_RegDateDay)
     AND (IFNULL(p_MemberStatus, '') = '' OR m.MemberStatus = p_MemberStatus)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
     AND (IFNULL(p_AgeRange, '-1') IN ('', '-1') OR m.AgeRange = p_AgeRange)
     AND (IFNULL(p_Gender, '-1') IN ('', '-1') OR m.Gender = p_Gender)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.NickName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.MemberNo = p_SearchKeyword)
   ORDER BY m.MemberKey DESC;
END //

-- Members due for a body-composition check between the dates.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_BODYCHECK(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
  SELECT MemberKey, MemberName, Gender, Mobile, BodyCheckDay FROM galnozo.member
   WHERE UserKey = p_UserKey AND NOT DeleteTF AND (IFNULL(p_MemberListTF, TRUE) OR LoginKey = p_LoginUserKey)
     AND DATE(BodyCheckDay) BETWEEN DATE(p_StartDate) AND DATE(p_EndDate)
   ORDER BY BodyCheckDay;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_SELECT_LIST(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
  SELECT y.PaymentKey, m.MemberKey, m.MemberName, y.PaymentName, y.PayPrice, y.PayDate
    FROM galnozo.member_payment y JOIN galnozo.member m ON m.MemberKey = y.MemberKey
   WHERE y.UserKey = p_UserKey AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND y.PayDate >= p_StartDate AND y.PayDate < p_EndDate
   ORDER BY y.PayDate DESC;
END //

-- Today's attendance: members whose last check today was in (inside now) or out (gone home).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_NOWING(p_UserKey INT)
BEGIN
  SELECT m.MemberKey, m.MemberName, m.PhotoTF, m.MemberNo, m.NickName, m.Mobile, a.AttendDate
    FROM galnozo.member_attend a JOIN galnozo.member m ON m.MemberKey = a.MemberKey
   WHERE a.UserKey = p_UserKey AND DATE(a.AttendDate) = CURDATE() AND a.AttendType = 0
     AND a.AttendKey = (SELECT MAX(b.AttendKey) FROM galnozo.member_attend b WHERE b.MemberKey = a.MemberKey AND DATE(b.AttendDate) = CURDATE())
   ORDER BY a.AttendDate DESC;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ATTEND_SELECT_HOMEGO(p_UserKey INT)
BEGIN
  SELECT m.MemberKey, m.MemberName, m.PhotoTF, m.MemberNo, m.NickName, m.Mobile, a.AttendDate
    FROM galnozo.member_attend a JOIN galnozo.member m ON m.MemberKey = a.MemberKey
   WHERE a.UserKey = p_UserKey AND DATE(a.AttendDate) = CURDATE() AND a.AttendType = 1
     AND a.AttendKey = (SELECT MAX(b.AttendKey) FROM galnozo.member_attend b WHERE b.MemberKey = a.MemberKey AND DATE(b.AttendDate) = CURDATE())
   ORDER BY a.AttendDate DESC;
END //

DELIMITER ;
