-- Stand-in procedures for members, member programs, payments and points, and the
-- member insert/update of frmMemberAddFit / frmMemberModify. Called by the data server (Program.vb)
-- with every parameter declared: p_X takes the request's field X, a field left out is NULL.
-- NULL and the code's "all" values ('' / "0" / "-1") filter nothing.
-- Worked out from the rows on every call: point balances (sum of member_point), unpaid amounts
-- (sum of UnPayPrice), program status and end dates (programs, delays, refunds, transfers) and
-- member status. member.MemberStatus and member_program.ProductStatus are only copies, refreshed by
-- every write here (and by CS_MEMBER_UPDATE_STATUS_ALL) for the procedures that read them.
-- Staff visibility: a staff login without MemberListTF sees only its own members (member.LoginKey).
-- The optional SMS of some inserts (@SmsSendTF / @SendSmsTF) is not sent from here, except the
-- payment notice of CS_MEMBER_PAYMENT_INSERT.

DELIMITER //

-- ---------------------------------------------------------------- worked-out values
-- 종료: refunded or handed on; 휴식: inside a pause (연기); 만기: past its end date or no count left
-- (RemainCount -1 / UnlimitTF: no count); else 진행.
CREATE OR REPLACE FUNCTION galnozo.fnProgramStatus(p_ProgramKey INT) RETURNS VARCHAR(10) READS SQL DATA
BEGIN
  RETURN (SELECT CASE
           WHEN p.TransferProgramKey > 0
             OR EXISTS (SELECT 1 FROM galnozo.member_payment y WHERE y.MemberProgramKey = p.ProgramKey AND y.RefundTF) THEN '종료'
           WHEN EXISTS (SELECT 1 FROM galnozo.member_delay d WHERE d.ProgramKey = p.ProgramKey AND d.DelayDiv
                          AND CURDATE() BETWEEN DATE(d.DelayStartDate) AND DATE(d.DelayEndDate)) THEN '휴식'
           WHEN DATE(p.EndDate) < CURDATE() OR (NOT p.UnlimitTF AND p.RemainCount = 0) THEN '만기'
           ELSE '진행' END
          FROM galnozo.member_program p WHERE p.ProgramKey = p_ProgramKey);
END //

-- 미등록: no program; 신규/회원: a program runs (신규 in the first 30 days after registration);
-- 휴식: a program rests; else 만기.
CREATE OR REPLACE FUNCTION galnozo.fnMemberStatus(p_MemberKey INT) RETURNS VARCHAR(10) READS SQL DATA
BEGIN
  IF NOT EXISTS (SELECT 1 FROM galnozo.member_program WHERE MemberKey = p_MemberKey) THEN RETURN '미등록'; END IF;
  IF EXISTS (SELECT 1 FROM galnozo.member_program WHERE MemberKey = p_MemberKey AND galnozo.fnProgramStatus(ProgramKey) = '진행') THEN
    RETURN (SELECT IF(RegDate >= NOW() - INTERVAL 30 DAY, '신규', '회원') FROM galnozo.member WHERE MemberKey = p_MemberKey);
  END IF;
  IF EXISTS (SELECT 1 FROM galnozo.member_program WHERE MemberKey = p_MemberKey AND galnozo.fnProgramStatus(ProgramKey) = '휴식') THEN RETURN '휴식'; END IF;
  RETURN '만기';
END //

-- The member's current program: the running one that ends last, else the one that ended last.
CREATE OR REPLACE FUNCTION galnozo.fnCurrentProgram(p_MemberKey INT) RETURNS INT READS SQL DATA
BEGIN
  RETURN (SELECT ProgramKey FROM galnozo.member_program WHERE MemberKey = p_MemberKey
           ORDER BY galnozo.fnProgramStatus(ProgramKey) = '진행' DESC, EndDate DESC, ProgramKey DESC LIMIT 1);
END //

CREATE OR REPLACE FUNCTION galnozo.fnMemberPoint(p_MemberKey INT) RETURNS INT READS SQL DATA
BEGIN
  RETURN (SELECT IFNULL(SUM(MemberPoint), 0) FROM galnozo.member_point WHERE MemberKey = p_MemberKey);
END //

-- Refreshes the stored copies of the member's program and member status.
CREATE OR REPLACE PROCEDURE galnozo.sbMemberStatusRefresh(p_MemberKey INT)
BEGIN
  UPDATE galnozo.member_program SET ProductStatus = galnozo.fnProgramStatus(ProgramKey) WHERE MemberKey = p_MemberKey;
  UPDATE galnozo.member SET MemberStatus = galnozo.fnMemberStatus(MemberKey) WHERE MemberKey = p_MemberKey;
END //

-- Login and the 06:00 timer: refreshes the stored status copies of every member of the account with
-- the rules above (this replaces procs.sql's version, which does not know refunds, transfers and
-- extensions).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_UPDATE_STATUS_ALL(p_UserKey INT)
BEGIN
  UPDATE galnozo.member_program SET ProductStatus = galnozo.fnProgramStatus(ProgramKey) WHERE UserKey = p_UserKey;
  UPDATE galnozo.member SET MemberStatus = galnozo.fnMemberStatus(MemberKey) WHERE UserKey = p_UserKey AND NOT DeleteTF;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- member insert / update
-- Upsert (p_MemberKey NULL or 0: new). Returns the member key; -1: the member number is in use;
-- -2: the account's paid member limit (account.MemberLimit, -1 = none) is reached.
-- A blank member number takes the next free number. The staff in charge (p_UserName) also gives
-- the member's LoginKey, which staff visibility uses.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_INSERT(p_UserKey INT, p_MemberKey INT, p_MemberNo VARCHAR(20),
  p_MemberName VARCHAR(50), p_Mobile VARCHAR(20), p_NickName VARCHAR(50), p_Gender INT, p_AgeRange INT,
  p_MemberGroupKey INT, p_UserName VARCHAR(50), p_RegReasonKey INT, p_AdverChannelKey INT, p_RegDate DATETIME,
  p_BodyCheckDay DATETIME, p_SmsTF BOOLEAN, p_TelNum VARCHAR(20), p_FaxNum VARCHAR(20), p_Email VARCHAR(100),
  p_Homepage VARCHAR(200), p_MemberZip VARCHAR(10), p_MemberAddr VARCHAR(300), p_BirthYear INT, p_BirthMonth INT,
  p_BirthDay INT, p_WeddingYear INT, p_WeddingMonth INT, p_WeddingDay INT, p_CarName VARCHAR(50),
  p_CarNumber VARCHAR(20), p_EtcInfo1 VARCHAR(200), p_EtcInfo2 VARCHAR(200), p_JobName VARCHAR(50),
  p_CompanyTitle VARCHAR(100), p_JobPart VARCHAR(50), p_JobPosition VARCHAR(50), p_CompanyTel VARCHAR(20),
  p_CompanyFax VARCHAR(20), p_CompanyAddr VARCHAR(300), p_EtcMemo TEXT)
main: BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_MemberKey, 0);
  DECLARE vNo VARCHAR(20) DEFAULT TRIM(IFNULL(p_MemberNo, ''));
  DECLARE vLimit INT DEFAULT -1;
  DECLARE vLoginKey INT DEFAULT 0;

  IF vKey > 0 AND NOT EXISTS (SELECT 1 FROM galnozo.member WHERE MemberKey = vKey AND UserKey = p_UserKey AND NOT DeleteTF) THEN
    SELECT 0 AS Result; LEAVE main;
  END IF;
  IF vNo <> '' AND EXISTS (SELECT 1 FROM galnozo.member WHERE UserKey = p_UserKey AND NOT DeleteTF AND MemberNo = vNo AND MemberKey <> vKey) THEN
    SELECT -1 AS Result; LEAVE main;
  END IF;
  IF vKey = 0 THEN
    SELECT MemberLimit INTO vLimit FROM galnozo.account WHERE UserKey = p_UserKey;
    IF vLimit >= 0 AND (SELECT COUNT(*) FROM galnozo.member WHERE UserKey = p_UserKey AND NOT DeleteTF) >= vLimit THEN
      SELECT -2 AS Result; LEAVE main;
    END IF;
  END IF;
  IF vNo = '' THEN
    SET vNo = (SELECT IFNULL(MAX(CAST(MemberNo AS UNSIGNED)), 0) + 1 FROM galnozo.member WHERE UserKey = p_UserKey);
  END IF;
  SET vLoginKey = IFNULL((SELECT MIN(LoginKey) FROM galnozo.staff_login WHERE UserKey = p_UserKey AND LoginName = p_UserName), 0);

  IF vKey = 0 THEN
    INSERT INTO galnozo.member (UserKey, MemberName, RegDate) VALUES (p_UserKey, '', IFNULL(p_RegDate, NOW()));
    SET vKey = LAST_INSERT_ID();
  END IF;
  UPDATE galnozo.member SET MemberNo = vNo, MemberName = TRIM(IFNULL(p_MemberName, '')), Mobile = IFNULL(p_Mobile, ''),
         NickName = IFNULL(p_NickName, ''), Gender = IFNULL(p_Gender, -1), AgeRange = IFNULL(p_AgeRange, -1),
         GroupKey = IFNULL(p_MemberGroupKey, 0), UserName = IFNULL(p_UserName, ''), LoginKey = vLoginKey,
         RegReasonKey = IFNULL(p_RegReasonKey, 0), AdverChannelKey = IFNULL(p_AdverChannelKey, 0),
         RegDate = IFNULL(p_RegDate, RegDate), BodyCheckDay = p_BodyCheckDay, SmsTF = IFNULL(p_SmsTF, TRUE),
         TelNum = IFNULL(p_TelNum, ''), FaxNum = IFNULL(p_FaxNum, ''), Email = IFNULL(p_Email, ''),
         Homepage = IFNULL(p_Homepage, ''), MemberZip = IFNULL(p_MemberZip, ''), MemberAddr = IFNULL(p_MemberAddr, ''),
         BirthYear = IFNULL(p_BirthYear, 0), BirthMonth = IFNULL(p_BirthMonth, 0), BirthDay = IFNULL(p_BirthDay, 0),
         WeddingYear = IFNULL(p_WeddingYear, 0), WeddingMonth = IFNULL(p_WeddingMonth, 0), WeddingDay = IFNULL(p_WeddingDay, 0),
         CarName = IFNULL(p_CarName, ''), CarNumber = IFNULL(p_CarNumber, ''),
         EtcInfo1 = IFNULL(p_EtcInfo1, ''), EtcInfo2 = IFNULL(p_EtcInfo2, ''), JobName = IFNULL(p_JobName, ''),
         CompanyTitle = IFNULL(p_CompanyTitle, ''), JobPart = IFNULL(p_JobPart, ''), JobPosition = IFNULL(p_JobPosition, ''),
         CompanyTel = IFNULL(p_CompanyTel, ''), CompanyFax = IFNULL(p_CompanyFax, ''), CompanyAddr = IFNULL(p_CompanyAddr, ''),
         EtcMemo = IFNULL(p_EtcMemo, '')
   WHERE MemberKey = vKey;
  CALL galnozo.sbMemberStatusRefresh(vKey);
  SELECT vKey AS Result;
END //

-- frmMemberModify's save: the same upsert with the member's key.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_UPDATE(p_UserKey INT, p_MemberKey INT, p_MemberNo VARCHAR(20),
  p_MemberName VARCHAR(50), p_Mobile VARCHAR(20), p_NickName VARCHAR(50), p_Gender INT, p_AgeRange INT,
  p_MemberGroupKey INT, p_UserName VARCHAR(50), p_RegReasonKey INT, p_AdverChannelKey INT, p_RegDate DATETIME,
  p_BodyCheckDay DATETIME, p_SmsTF BOOLEAN, p_TelNum VARCHAR(20), p_FaxNum VARCHAR(20), p_Email VARCHAR(100),
  p_Homepage VARCHAR(200), p_MemberZip VARCHAR(10), p_MemberAddr VARCHAR(300), p_BirthYear INT, p_BirthMonth INT,
  p_BirthDay INT, p_WeddingYear INT, p_WeddingMonth INT, p_WeddingDay INT, p_CarName VARCHAR(50),
  p_CarNumber VARCHAR(20), p_EtcInfo1 VARCHAR(200), p_EtcInfo2 VARCHAR(200), p_JobName VARCHAR(50),
  p_CompanyTitle VARCHAR(100), p_JobPart VARCHAR(50), p_JobPosition VARCHAR(50), p_CompanyTel VARCHAR(20),
  p_CompanyFax VARCHAR(20), p_CompanyAddr VARCHAR(300), p_EtcMemo TEXT)
BEGIN
  IF IFNULL(p_MemberKey, 0) <= 0 THEN
    SELECT 0 AS Result;
  ELSE
    CALL galnozo.CS_MEMBER_INSERT(p_UserKey, p_MemberKey, p_MemberNo, p_MemberName, p_Mobile, p_NickName, p_Gender,
      p_AgeRange, p_MemberGroupKey, p_UserName, p_RegReasonKey, p_AdverChannelKey, p_RegDate, p_BodyCheckDay, p_SmsTF,
      p_TelNum, p_FaxNum, p_Email, p_Homepage, p_MemberZip, p_MemberAddr, p_BirthYear, p_BirthMonth, p_BirthDay,
      p_WeddingYear, p_WeddingMonth, p_WeddingDay, p_CarName, p_CarNumber, p_EtcInfo1, p_EtcInfo2, p_JobName,
      p_CompanyTitle, p_JobPart, p_JobPosition, p_CompanyTel, p_CompanyFax, p_CompanyAddr, p_EtcMemo);
  END IF;
END //

-- Selected fields of one member; each is applied only when its ...TF flag is set.
-- @Gender is the form's switch: True = 남 (1), False = 여 (0).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_UPDATE_ALL(p_UserKey INT, p_MemberKey INT,
  p_MemberGroupTF BOOLEAN, p_MemberGroupKey INT, p_UserNameTF BOOLEAN, p_UserName VARCHAR(50),
  p_GenderTF BOOLEAN, p_Gender BOOLEAN, p_AgeRangeTF BOOLEAN, p_AgeRange INT, p_NickNameTF BOOLEAN, p_NickName VARCHAR(50),
  p_RegReasonTF BOOLEAN, p_RegReasonKey INT, p_AdverChannelTF BOOLEAN, p_AdverChannelKey INT,
  p_JobNameTF BOOLEAN, p_JobName VARCHAR(50), p_CompanyTitleTF BOOLEAN, p_CompanyTitle VARCHAR(100),
  p_JobPartTF BOOLEAN, p_JobPart VARCHAR(50), p_BodyCheckDayTF BOOLEAN, p_BodyCheckDay DATETIME,
  p_RegDateTF BOOLEAN, p_RegDate DATETIME, p_EtcInfo1TF BOOLEAN, p_EtcInfo1 VARCHAR(200),
  p_EtcInfo2TF BOOLEAN, p_EtcInfo2 VARCHAR(200))
BEGIN
  UPDATE galnozo.member SET
         GroupKey = IF(p_MemberGroupTF, IFNULL(p_MemberGroupKey, 0), GroupKey),
         UserName = IF(p_UserNameTF, IFNULL(p_UserName, ''), UserName),
         LoginKey = IF(p_UserNameTF, IFNULL((SELECT MIN(s.LoginKey) FROM galnozo.staff_login s
                                              WHERE s.UserKey = p_UserKey AND s.LoginName = p_UserName), 0), LoginKey),
         Gender = IF(p_GenderTF, IF(p_Gender, 1, 0), Gender),
         AgeRange = IF(p_AgeRangeTF, IFNULL(p_AgeRange, -1), AgeRange),
         NickName = IF(p_NickNameTF, IFNULL(p_NickName, ''), NickName),
         RegReasonKey = IF(p_RegReasonTF, IFNULL(p_RegReasonKey, 0), RegReasonKey),
         AdverChannelKey = IF(p_AdverChannelTF, IFNULL(p_AdverChannelKey, 0), AdverChannelKey),
         JobName = IF(p_JobNameTF, IFNULL(p_JobName, ''), JobName),
         CompanyTitle = IF(p_CompanyTitleTF, IFNULL(p_CompanyTitle, ''), CompanyTitle),
         JobPart = IF(p_JobPartTF, IFNULL(p_JobPart, ''), JobPart),
         BodyCheckDay = IF(p_BodyCheckDayTF, p_BodyCheckDay, BodyCheckDay),
         RegDate = IF(p_RegDateTF AND p_RegDate IS NOT NULL, p_RegDate, RegDate),
         EtcInfo1 = IF(p_EtcInfo1TF, IFNULL(p_EtcInfo1, ''), EtcInfo1),
         EtcInfo2 = IF(p_EtcInfo2TF, IFNULL(p_EtcInfo2, ''), EtcInfo2)
   WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND NOT DeleteTF;
  SELECT ROW_COUNT() AS Result;
  CALL galnozo.sbMemberStatusRefresh(p_MemberKey);
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_UPDATE_MEMO(p_UserKey INT, p_MemberKey INT, p_EtcMemo TEXT)
BEGIN
  UPDATE galnozo.member SET EtcMemo = IFNULL(p_EtcMemo, '') WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
  SELECT COUNT(*) AS Result FROM galnozo.member WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_ETCINFO_UPDATE_PHOTO(p_UserKey INT, p_MemberKey INT, p_PhotoTF BOOLEAN)
BEGIN
  UPDATE galnozo.member SET PhotoTF = IFNULL(p_PhotoTF, FALSE), PhotoRegDate = NOW()
   WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
  SELECT ROW_COUNT() AS Result;
END //

-- The member leaves every list; its payments stay in the account's history. Its card is freed.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_DELETE(p_UserKey INT, p_MemberKey INT)
BEGIN
  UPDATE galnozo.member SET DeleteTF = 1 WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
  SELECT ROW_COUNT() AS Result;
  DELETE FROM galnozo.member_card WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
END //

-- ---------------------------------------------------------------- member look-ups
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_DETAIL(p_UserKey INT, p_MemberKey INT)
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.AgeRange, m.Mobile, m.TelNum, m.FaxNum,
         m.Email, m.Homepage, m.MemberZip, m.MemberAddr, m.BirthYear, m.BirthMonth, m.BirthDay,
         m.WeddingYear, m.WeddingMonth, m.WeddingDay, m.CarName, m.CarNumber, m.JobName, m.CompanyTitle, m.JobPart,
         m.JobPosition, m.CompanyTel, m.CompanyFax, m.CompanyAddr, m.EtcInfo1, m.EtcInfo2, IFNULL(m.EtcMemo, '') AS EtcMemo,
         m.SmsTF, m.AdverTF, m.RegDate, m.BodyCheckDay, m.PhotoTF, IFNULL(m.PhotoRegDate, m.RegDate) AS PhotoRegDate,
         m.UserName, m.GroupKey, IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
         IFNULL(r.RegReason, '') AS RegReason, IFNULL(c.AdverChannel, '') AS AdverChannel,
         galnozo.fnMemberStatus(m.MemberKey) AS MemberStatus, galnozo.fnMemberPoint(m.MemberKey) AS MemberPoint,
         IFNULL((SELECT MIN(k.CardNumber) FROM galnozo.member_card k WHERE k.UserKey = m.UserKey AND k.MemberKey = m.MemberKey), '') AS CardNumber,
         IFNULL((SELECT DATE_FORMAT(MAX(p.EndDate), '%Y-%m-%d') FROM galnozo.member_program p
                  WHERE p.MemberKey = m.MemberKey AND galnozo.fnProgramStatus(p.ProgramKey) <> '종료'), '') AS EndDate
    FROM galnozo.member m
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
    LEFT JOIN galnozo.reg_reason r ON r.RegReasonKey = m.RegReasonKey
    LEFT JOIN galnozo.adver_channel c ON c.AdverChannelKey = m.AdverChannelKey
   WHERE m.UserKey = p_UserKey AND m.MemberKey = p_MemberKey AND NOT m.DeleteTF;
END //

-- The detail panel's summary, as the texts it shows: the current program, today's in/out times,
-- the last payment and the unpaid sum. CoachingDay: the attended days of the current program.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_SUMMARY(p_UserKey INT, p_MemberKey INT)
BEGIN
  DECLARE vProgram INT DEFAULT galnozo.fnCurrentProgram(p_MemberKey);
  SELECT IFNULL(p.ProgramKey, 0) AS ProgramKey, IFNULL(d.ProductName, '') AS ProgramName,
         IFNULL(p.UnlimitTF, TRUE) AS UnlimitTF, IFNULL(DATE_FORMAT(p.EndDate, '%Y-%m-%d'), '') AS EndDate,
         IFNULL(p.RemainCount, 0) AS RemainCount,
         IFNULL((SELECT DATE_FORMAT(MIN(a.AttendDate), '%H:%i') FROM galnozo.member_attend a
                  WHERE a.MemberKey = m.MemberKey AND a.AttendType = 0 AND DATE(a.AttendDate) = CURDATE()), '') AS TodayIn,
         IFNULL((SELECT DATE_FORMAT(MAX(a.AttendDate), '%H:%i') FROM galnozo.member_attend a
                  WHERE a.MemberKey = m.MemberKey AND a.AttendType = 1 AND DATE(a.AttendDate) = CURDATE()), '') AS TodayOut,
         IFNULL((SELECT CONCAT(DATE_FORMAT(y.PayDate, '%Y-%m-%d'), ' (', FORMAT(y.PayPrice, 0), '원)') FROM galnozo.member_payment y
                  WHERE y.MemberKey = m.MemberKey AND NOT y.RefundTF ORDER BY y.PayDate DESC, y.PaymentKey DESC LIMIT 1), '') AS RecentPay,
         CONCAT(FORMAT((SELECT IFNULL(SUM(y.UnPayPrice), 0) FROM galnozo.member_payment y WHERE y.MemberKey = m.MemberKey), 0), '원') AS Uncollect,
         (SELECT COUNT(DISTINCT DATE(a.AttendDate)) FROM galnozo.member_attend a
           WHERE a.MemberKey = m.MemberKey AND a.ProgramKey = IFNULL(vProgram, 0) AND a.AttendType = 0) AS CoachingDay
    FROM galnozo.member m
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = vProgram
    LEFT JOIN galnozo.product d ON d.ProductKey = p.ProductKey
   WHERE m.UserKey = p_UserKey AND m.MemberKey = p_MemberKey AND NOT m.DeleteTF;
END //

-- Members of the account with their current program and last attendance (AttendType -1: none).
-- Filters: staff in charge, member group, status, program group and program (a program of it).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_UserName VARCHAR(50), p_MemberGroupKey VARCHAR(10), p_MemberStatus VARCHAR(10), p_ProductGroupKey INT,
  p_ProductKey INT, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT x.MemberKey, x.MemberNo, x.MemberName, x.NickName, x.Gender, x.AgeRange, x.Mobile, x.TelNum, x.MemberAddr,
         x.EtcInfo1, x.EtcInfo2, x.CompanyTitle, x.JobPart, x.JobPosition, x.CarName, x.CarNumber, x.UserName,
         x.RegDate, x.BodyCheckDay, x.GroupName, x.GroupBackColor, x.MemberStatus2 AS MemberStatus, x.MemberPoint,
         IFNULL(d.ProductName, '') AS ProductName, IFNULL(d.ProductColor, -16777216) AS ProductColor, p.EndDate,
         IFNULL(galnozo.fnProgramStatus(p.ProgramKey), '') AS ProductStatus, IFNULL(p.UnlimitTF, FALSE) AS UnlimitTF,
         IFNULL(p.RemainCount, 0) AS RemainCount, IFNULL(a.AttendType, -1) AS AttendType, IFNULL(a.AttendDate, x.RegDate) AS AttendDate
    FROM (SELECT m.*, IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
                 galnozo.fnMemberStatus(m.MemberKey) AS MemberStatus2, galnozo.fnMemberPoint(m.MemberKey) AS MemberPoint,
                 galnozo.fnCurrentProgram(m.MemberKey) AS CurrentProgramKey,
                 (SELECT MAX(t.AttendKey) FROM galnozo.member_attend t WHERE t.MemberKey = m.MemberKey) AS LastAttendKey
            FROM galnozo.member m LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
           WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
             AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
             AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
             AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
             AND (IFNULL(p_ProductKey, 0) = 0 OR EXISTS (SELECT 1 FROM galnozo.member_program q
                   WHERE q.MemberKey = m.MemberKey AND q.ProductKey = p_ProductKey))
             AND (IFNULL(p_ProductGroupKey, 0) = 0 OR EXISTS (SELECT 1 FROM galnozo.member_program q
                   JOIN galnozo.product e ON e.ProductKey = q.ProductKey WHERE q.MemberKey = m.MemberKey AND e.GroupKey = p_ProductGroupKey))
             AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
                  OR m.NickName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%')
                  OR m.TelNum LIKE CONCAT('%', p_SearchKeyword, '%') OR m.MemberNo = p_SearchKeyword)
         ) x
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = x.CurrentProgramKey
    LEFT JOIN galnozo.product d ON d.ProductKey = p.ProductKey
    LEFT JOIN galnozo.member_attend a ON a.AttendKey = x.LastAttendKey
   WHERE IFNULL(p_MemberStatus, '') = '' OR x.MemberStatus2 = p_MemberStatus
   ORDER BY x.MemberKey DESC;
END //

-- frmMemberSearch: @SearchOption 0 every field, 1 name, 2 member number, 3 nickname, 4 phone, 8 address.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_SEARCH(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_MemberStatus VARCHAR(10), p_SearchOption INT, p_SearchKeyword VARCHAR(100))
BEGIN
  DECLARE vLike VARCHAR(110) DEFAULT CONCAT('%', IFNULL(p_SearchKeyword, ''), '%');
  DECLARE vOption INT DEFAULT IFNULL(p_SearchOption, 0);
  SELECT * FROM (
    SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.Mobile, m.UserName, m.RegDate,
           IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
           galnozo.fnMemberStatus(m.MemberKey) AS MemberStatus
      FROM galnozo.member m LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
     WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
       AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
       AND ((vOption IN (0, 1) AND m.MemberName LIKE vLike) OR (vOption IN (0, 2) AND m.MemberNo LIKE vLike)
         OR (vOption IN (0, 3) AND m.NickName LIKE vLike)
         OR (vOption IN (0, 4) AND (m.Mobile LIKE vLike OR m.TelNum LIKE vLike OR m.CompanyTel LIKE vLike))
         OR (vOption IN (0, 8) AND m.MemberAddr LIKE vLike))
  ) s
   WHERE IFNULL(p_MemberStatus, '') = '' OR s.MemberStatus = p_MemberStatus
   ORDER BY s.MemberName, s.MemberKey;
END //

-- The search form's opening list: the 50 members registered last.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_SEARCH_NEW(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN)
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.Mobile, m.UserName, m.RegDate,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
         galnozo.fnMemberStatus(m.MemberKey) AS MemberStatus
    FROM galnozo.member m LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
   ORDER BY m.RegDate DESC, m.MemberKey DESC LIMIT 50;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_CATALOG(p_UserKey INT)
BEGIN
  SELECT MemberKey, MemberNo, MemberName, Mobile, RegDate FROM galnozo.member
   WHERE UserKey = p_UserKey AND NOT DeleteTF ORDER BY MemberName, MemberKey;
END //

-- Every member's number, for matching phone numbers to members in the message screen.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_FAST(p_UserKey INT)
BEGIN
  SELECT MemberKey, MemberNo, MemberName, NickName, Mobile, TelNum FROM galnozo.member
   WHERE UserKey = p_UserKey AND NOT DeleteTF ORDER BY MemberKey;
END //

-- Members holding a running or resting program of the product (0: any product), one row per program.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_PROGRAM(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_ProductKey INT, p_UserName VARCHAR(50), p_AgeRange VARCHAR(10), p_Gender VARCHAR(10), p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.AgeRange, m.Mobile, m.TelNum, m.RegDate,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
         p.ProgramKey, p.StartDate, p.EndDate, p.RemainCount, p.UnlimitTF
    FROM galnozo.member_program p
    JOIN galnozo.member m ON m.MemberKey = p.MemberKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_ProductKey, 0) = 0 OR p.ProductKey = p_ProductKey)
     AND galnozo.fnProgramStatus(p.ProgramKey) IN ('진행', '휴식')
     AND (IFNULL(p_UserName, '') = '' OR m.UserName = p_UserName)
     AND (IFNULL(p_AgeRange, '-1') IN ('', '-1') OR m.AgeRange = p_AgeRange)
     AND (IFNULL(p_Gender, '-1') IN ('', '-1') OR m.Gender = p_Gender)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.NickName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY p.EndDate, m.MemberName;
END //

-- Renewals in the month: programs registered then by members who already had a program.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_REPROGRAM(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_RegDateYear INT, p_RegDateMonth INT)
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.Mobile, m.BirthYear, m.BirthMonth, m.BirthDay,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
         p.RegDate, d.ProductName, p.StartDate, p.EndDate, p.RemainCount
    FROM galnozo.member_program p
    JOIN galnozo.member m ON m.MemberKey = p.MemberKey
    JOIN galnozo.product d ON d.ProductKey = p.ProductKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND YEAR(p.RegDate) = p_RegDateYear AND MONTH(p.RegDate) = p_RegDateMonth
     AND EXISTS (SELECT 1 FROM galnozo.member_program q WHERE q.MemberKey = p.MemberKey AND q.ProgramKey < p.ProgramKey)
   ORDER BY p.RegDate, m.MemberName;
END //

-- Re-registrations in the month: payments then for a program that starts after an earlier program
-- of the member had ended (the member came back).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_REREG(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_RegDateYear INT, p_RegDateMonth INT)
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.Mobile, m.BirthYear, m.BirthMonth, m.BirthDay,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
         y.PayDate, d.ProductName, p.StartDate, p.EndDate, p.RemainCount
    FROM galnozo.member_payment y
    JOIN galnozo.member_program p ON p.ProgramKey = y.MemberProgramKey
    JOIN galnozo.member m ON m.MemberKey = y.MemberKey
    JOIN galnozo.product d ON d.ProductKey = p.ProductKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE y.UserKey = p_UserKey AND NOT y.RefundTF AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND YEAR(y.PayDate) = p_RegDateYear AND MONTH(y.PayDate) = p_RegDateMonth
     AND EXISTS (SELECT 1 FROM galnozo.member_program q WHERE q.MemberKey = p.MemberKey AND q.ProgramKey <> p.ProgramKey
                  AND DATE(q.EndDate) < DATE(p.StartDate))
   ORDER BY y.PayDate, m.MemberName;
END //

-- Gender and age-range counts (AgeEtc: age range unknown).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_DISTRIBUTION(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN)
BEGIN
  SELECT CAST(IFNULL(SUM(Gender = 1), 0) AS SIGNED) AS ManCount, CAST(IFNULL(SUM(Gender = 0), 0) AS SIGNED) AS WomanCount,
         CAST(IFNULL(SUM(AgeRange = 0), 0) AS SIGNED) AS Age0, CAST(IFNULL(SUM(AgeRange = 10), 0) AS SIGNED) AS Age10,
         CAST(IFNULL(SUM(AgeRange = 20), 0) AS SIGNED) AS Age20, CAST(IFNULL(SUM(AgeRange = 30), 0) AS SIGNED) AS Age30,
         CAST(IFNULL(SUM(AgeRange = 40), 0) AS SIGNED) AS Age40, CAST(IFNULL(SUM(AgeRange >= 50), 0) AS SIGNED) AS Age50,
         CAST(IFNULL(SUM(AgeRange < 0), 0) AS SIGNED) AS AgeEtc
    FROM galnozo.member
   WHERE UserKey = p_UserKey AND NOT DeleteTF AND (IFNULL(p_MemberListTF, TRUE) OR LoginKey = p_LoginUserKey);
END //

-- Members with the same name and mobile number.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_DUPLICATE(p_UserKey INT, p_MemberName VARCHAR(50), p_MemberMobile VARCHAR(20))
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.Mobile, m.RegDate,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor,
         galnozo.fnMemberStatus(m.MemberKey) AS MemberStatus
    FROM galnozo.member m LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
     AND m.MemberName = TRIM(IFNULL(p_MemberName, '')) AND m.Mobile = IFNULL(p_MemberMobile, '')
   ORDER BY m.MemberKey;
END //

-- ---------------------------------------------------------------- access cards
-- 1: assigned; -1: the card is another member's.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_CARD_INSERT(p_UserKey INT, p_MemberKey INT, p_CardNumber VARCHAR(50))
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.member_card WHERE UserKey = p_UserKey AND CardNumber = p_CardNumber AND MemberKey <> p_MemberKey) THEN
    SELECT -1 AS Result;
  ELSE
    DELETE FROM galnozo.member_card WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
    IF IFNULL(p_CardNumber, '') <> '' THEN
      INSERT INTO galnozo.member_card (UserKey, CardNumber, MemberKey) VALUES (p_UserKey, p_CardNumber, p_MemberKey);
    END IF;
    SELECT 1 AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_CARD_SELECT(p_UserKey INT, p_MemberKey INT)
BEGIN
  SELECT CardNumber, MemberKey FROM galnozo.member_card WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
END //

-- ---------------------------------------------------------------- calls (caller-ID)
-- Logs a call (or, with @SmsTF, a text) and matches the number to a member. FirstCall 1: the
-- number belongs to no member and never called before.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_CALL_INSERT(p_UserKey INT, p_MemberKey INT, p_ReceiveTF BOOLEAN,
  p_PhoneNumber VARCHAR(20), p_RcvTelNumber VARCHAR(20), p_RcvUserName VARCHAR(50), p_SmsTF BOOLEAN, p_CallEtcMemo VARCHAR(2000))
BEGIN
  DECLARE vMember INT DEFAULT IFNULL(p_MemberKey, 0);
  DECLARE vFirst INT DEFAULT 0;
  IF vMember <= 0 THEN
    SET vMember = IFNULL((SELECT MIN(MemberKey) FROM galnozo.member WHERE UserKey = p_UserKey AND NOT DeleteTF
                           AND p_PhoneNumber <> '' AND (Mobile = p_PhoneNumber OR TelNum = p_PhoneNumber OR CompanyTel = p_PhoneNumber)), 0);
  END IF;
  IF vMember = 0 AND NOT EXISTS (SELECT 1 FROM galnozo.member_call WHERE UserKey = p_UserKey AND PhoneNumber = p_PhoneNumber) THEN
    SET vFirst = 1;
  END IF;
  INSERT INTO galnozo.member_call (UserKey, MemberKey, PhoneNumber, RcvTelNumber, RcvUserName, ReceiveTF, SmsTF, CallEtcMemo)
    VALUES (p_UserKey, vMember, IFNULL(p_PhoneNumber, ''), IFNULL(p_RcvTelNumber, ''), IFNULL(p_RcvUserName, ''),
            IFNULL(p_ReceiveTF, IFNULL(p_SmsTF, FALSE) = FALSE), IFNULL(p_SmsTF, FALSE), IFNULL(p_CallEtcMemo, ''));
  SELECT LAST_INSERT_ID() AS CallKey, vMember AS MemberKey, vFirst AS FirstCall;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_CALL_SELECT(p_UserKey INT, p_LoginUserKey INT, p_CallKey INT,
  p_PhoneNumber VARCHAR(20), p_StartDate DATETIME, p_EndDate DATETIME, p_MemberKey INT, p_RcvUserName VARCHAR(50),
  p_Keyword VARCHAR(100))
BEGIN
  SELECT c.CallKey, c.MemberKey, c.PhoneNumber, c.RcvTelNumber, c.RcvUserName, c.ReceiveTF, c.SmsTF,
         c.MissTF, c.CallTimeMinute, c.CallReqTF, c.CallSpamTF, c.CallEtcMemo, c.MobileTF, c.RegDate,
         IFNULL(m.MemberName, '') AS MemberName, IFNULL(m.NickName, '') AS NickName,
         IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor
    FROM galnozo.member_call c
    LEFT JOIN galnozo.member m ON m.MemberKey = c.MemberKey
    LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE c.UserKey = p_UserKey
     AND (IFNULL(p_CallKey, 0) = 0 OR c.CallKey = p_CallKey)
     AND (IFNULL(p_PhoneNumber, '') = '' OR c.PhoneNumber = p_PhoneNumber)
     AND (IFNULL(p_MemberKey, 0) = 0 OR c.MemberKey = p_MemberKey)
     AND (IFNULL(p_RcvUserName, '') = '' OR c.RcvUserName = p_RcvUserName)
     AND (p_StartDate IS NULL OR c.RegDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR c.RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_Keyword, '') = '' OR c.PhoneNumber LIKE CONCAT('%', p_Keyword, '%') OR c.CallEtcMemo LIKE CONCAT('%', p_Keyword, '%')
          OR m.MemberName LIKE CONCAT('%', p_Keyword, '%'))
   ORDER BY c.RegDate DESC, c.CallKey DESC;
END //

-- Per day: received, made and missed calls, all calls, and their seconds.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_CALL_SELECT_STATUS(p_UserKey INT, p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
  SELECT DAY(RegDate) AS RegDay, CAST(SUM(ReceiveTF AND NOT MissTF) AS SIGNED) AS InCount,
         CAST(SUM(NOT ReceiveTF) AS SIGNED) AS OutCount, CAST(SUM(MissTF) AS SIGNED) AS MissCount,
         CAST(COUNT(*) AS SIGNED) AS CallCount, CAST(SUM(CallTimeMinute) AS SIGNED) AS CallTime
    FROM galnozo.member_call
   WHERE UserKey = p_UserKey AND NOT SmsTF
     AND (p_StartDate IS NULL OR RegDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
   GROUP BY DATE(RegDate), DAY(RegDate) ORDER BY DATE(RegDate);
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_CALL_UPDATE(p_UserKey INT, p_CallKey INT, p_CallReqTF BOOLEAN,
  p_CallSpamTF BOOLEAN, p_RcvUserName VARCHAR(50), p_CallEtcMemo VARCHAR(2000))
BEGIN
  UPDATE galnozo.member_call SET CallReqTF = IFNULL(p_CallReqTF, CallReqTF), CallSpamTF = IFNULL(p_CallSpamTF, CallSpamTF),
         RcvUserName = IFNULL(p_RcvUserName, RcvUserName), CallEtcMemo = IFNULL(p_CallEtcMemo, CallEtcMemo)
   WHERE UserKey = p_UserKey AND CallKey = p_CallKey;
  SELECT IFNULL((SELECT CallKey FROM galnozo.member_call WHERE UserKey = p_UserKey AND CallKey = p_CallKey), 0) AS MemberRemarkKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_CALL_UPDATE_MISS(p_UserKey INT, p_CallKey INT)
BEGIN
  UPDATE galnozo.member_call SET MissTF = 1 WHERE UserKey = p_UserKey AND CallKey = p_CallKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_CALL_UPDATE_TIME(p_UserKey INT, p_CallKey INT, p_CallTimeMinute INT)
BEGIN
  UPDATE galnozo.member_call SET CallTimeMinute = IFNULL(p_CallTimeMinute, 0) WHERE UserKey = p_UserKey AND CallKey = p_CallKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- member programs
-- Upsert by @ProgramKey (0: new). A new program from frmMemberProgramAdd starts with its end date
-- on its start date and no count: the payment (CS_MEMBER_PAYMENT_INSERT) gives it its period.
-- Its status is worked out (fnProgramStatus), so @ProductStatus is not taken. Returns the key
-- (0: no such member or program of the account).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_INSERT(p_UserKey INT, p_ProgramKey INT, p_MemberKey INT,
  p_ProductKey INT, p_ProductStatus VARCHAR(10), p_StartDate DATETIME, p_EndDate DATETIME, p_RemainCount INT,
  p_UnlimitTF BOOLEAN, p_EtcMemo VARCHAR(2000), p_SmsProductName VARCHAR(100), p_SmsSendTF BOOLEAN, p_RegDate DATETIME)
main: BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_ProgramKey, 0);
  IF NOT EXISTS (SELECT 1 FROM galnozo.member WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND NOT DeleteTF)
     OR NOT EXISTS (SELECT 1 FROM galnozo.product WHERE UserKey = p_UserKey AND ProductKey = p_ProductKey)
     OR (vKey > 0 AND NOT EXISTS (SELECT 1 FROM galnozo.member_program WHERE UserKey = p_UserKey AND ProgramKey = vKey)) THEN
    SELECT 0 AS Result; LEAVE main;
  END IF;
  IF vKey = 0 THEN
    INSERT INTO galnozo.member_program (UserKey, MemberKey, ProductKey, StartDate, EndDate, RegDate)
      VALUES (p_UserKey, p_MemberKey, p_ProductKey, IFNULL(p_StartDate, NOW()), IFNULL(p_EndDate, IFNULL(p_StartDate, NOW())),
              IFNULL(p_RegDate, NOW()));
    SET vKey = LAST_INSERT_ID();
  END IF;
  UPDATE galnozo.member_program SET MemberKey = p_MemberKey, ProductKey = p_ProductKey,
         StartDate = IFNULL(p_StartDate, StartDate), EndDate = IFNULL(p_EndDate, EndDate),
         RemainCount = IFNULL(p_RemainCount, 0), UnlimitTF = IFNULL(p_UnlimitTF, FALSE),
         EtcMemo = IFNULL(p_EtcMemo, ''), RegDate = IFNULL(p_RegDate, RegDate)
   WHERE ProgramKey = vKey;
  CALL galnozo.sbMemberStatusRefresh(p_MemberKey);
  SELECT vKey AS Result;
END //

-- The program goes with its pauses; payments stay in the history.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_DELETE(p_UserKey INT, p_ProgramKey INT)
BEGIN
  DECLARE vMember INT DEFAULT (SELECT MemberKey FROM galnozo.member_program WHERE UserKey = p_UserKey AND ProgramKey = p_ProgramKey);
  DELETE FROM galnozo.member_delay WHERE UserKey = p_UserKey AND ProgramKey = p_ProgramKey;
  DELETE FROM galnozo.member_program WHERE UserKey = p_UserKey AND ProgramKey = p_ProgramKey;
  SELECT ROW_COUNT() AS Result;
  CALL galnozo.sbMemberStatusRefresh(vMember);
END //

-- A member's programs, or one program, with the product's price and limits; @ProductStatus filters
-- by the worked-out status, 진행 with the paused (휴식) ones (the callers know only 진행 and 종료);
-- the dates keep programs whose period meets the range.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_SELECT(p_UserKey INT, p_MemberKey INT, p_ProductStatus VARCHAR(10),
  p_ProgramKey INT, p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
  SELECT * FROM (
    SELECT p.ProgramKey, p.MemberKey, p.ProductKey, d.ProductName, galnozo.fnProgramStatus(p.ProgramKey) AS ProductStatus,
           p.StartDate, p.EndDate, p.UnlimitTF, p.RemainCount, p.EtcMemo, p.RegDate,
           d.ProductPrice, d.LimitMonth, d.LimitDay, d.LimitCount, d.ProductColor
      FROM galnozo.member_program p JOIN galnozo.product d ON d.ProductKey = p.ProductKey
     WHERE p.UserKey = p_UserKey
       AND (IFNULL(p_MemberKey, 0) = 0 OR p.MemberKey = p_MemberKey)
       AND (IFNULL(p_ProgramKey, 0) = 0 OR p.ProgramKey = p_ProgramKey)
       AND (p_StartDate IS NULL OR DATE(p.EndDate) >= DATE(p_StartDate))
       AND (p_EndDate IS NULL OR DATE(p.StartDate) <= DATE(p_EndDate))
  ) s
   WHERE IFNULL(p_ProductStatus, '') = '' OR REPLACE(s.ProductStatus, '휴식', '진행') = p_ProductStatus
   ORDER BY s.StartDate DESC, s.ProgramKey DESC;
END //

-- The programs a payment can be made for (not ended by a refund or a transfer).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_SELECT_FOR_PAYMENT(p_UserKey INT, p_MemberKey INT)
BEGIN
  SELECT * FROM (
    SELECT p.ProgramKey, IF(p.UnlimitTF OR p.RemainCount < 0, 9999, p.RemainCount) AS RemainCount, d.ProductName,
           galnozo.fnProgramStatus(p.ProgramKey) AS ProductStatus, p.StartDate, p.EndDate,
           (p.UnlimitTF OR p.RemainCount < 0) AS UnlimitTF, d.ProductPrice, d.LimitMonth, d.LimitDay, d.LimitCount
      FROM galnozo.member_program p JOIN galnozo.product d ON d.ProductKey = p.ProductKey
     WHERE p.UserKey = p_UserKey AND p.MemberKey = p_MemberKey
  ) s
   WHERE s.ProductStatus <> '종료'
   ORDER BY s.EndDate DESC, s.ProgramKey DESC;
END //

-- Hands the program on: the other member gets a program with the entered period and count, this
-- one ends (종료). Returns the new program's key (0: nothing done).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_UPDATE_TRANSFER(p_UserKey INT, p_ProgramKey INT, p_TargetMemberKey INT,
  p_ProductKey INT, p_StartDate DATETIME, p_EndDate DATETIME, p_RemainCount INT, p_UnlimitTF BOOLEAN, p_EtcMemo VARCHAR(2000))
main: BEGIN
  DECLARE vMember INT DEFAULT (SELECT MemberKey FROM galnozo.member_program
                                WHERE UserKey = p_UserKey AND ProgramKey = p_ProgramKey AND TransferProgramKey = 0);
  DECLARE vKey INT;
  IF vMember IS NULL OR vMember = p_TargetMemberKey
     OR NOT EXISTS (SELECT 1 FROM galnozo.member WHERE UserKey = p_UserKey AND MemberKey = p_TargetMemberKey AND NOT DeleteTF) THEN
    SELECT 0 AS Result; LEAVE main;
  END IF;
  INSERT INTO galnozo.member_program (UserKey, MemberKey, ProductKey, StartDate, EndDate, RemainCount, UnlimitTF, EtcMemo)
    SELECT p_UserKey, p_TargetMemberKey, IFNULL(p_ProductKey, ProductKey), IFNULL(p_StartDate, StartDate), IFNULL(p_EndDate, EndDate),
           IFNULL(p_RemainCount, RemainCount), IFNULL(p_UnlimitTF, UnlimitTF), IFNULL(p_EtcMemo, '')
      FROM galnozo.member_program WHERE ProgramKey = p_ProgramKey;
  SET vKey = LAST_INSERT_ID();
  UPDATE galnozo.member_program SET TransferProgramKey = vKey WHERE ProgramKey = p_ProgramKey;
  CALL galnozo.sbMemberStatusRefresh(vMember);
  CALL galnozo.sbMemberStatusRefresh(p_TargetMemberKey);
  SELECT vKey AS Result;
END //

-- ---------------------------------------------------------------- pauses and extensions
-- Upsert by @DelayKey (0: new). @DelayDiv True: a pause (연기) between the dates, False: an
-- extension (연장). The program's end date moves by @DelayDays (an edit moves it by the change).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_DELAY_INSERT(p_UserKey INT, p_DelayKey INT, p_MemberKey INT,
  p_ProgramKey INT, p_DelayDiv BOOLEAN, p_DelayName VARCHAR(100), p_DelayStartDate DATETIME, p_DelayEndDate DATETIME,
  p_DelayDays INT, p_EtcMemo VARCHAR(2000))
main: BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_DelayKey, 0);
  IF NOT EXISTS (SELECT 1 FROM galnozo.member_program WHERE UserKey = p_UserKey AND ProgramKey = p_ProgramKey AND MemberKey = p_MemberKey) THEN
    SELECT 0 AS Result; LEAVE main;
  END IF;
  IF vKey > 0 THEN
    -- Take back what the entry gave before.
    UPDATE galnozo.member_program p JOIN galnozo.member_delay d ON d.ProgramKey = p.ProgramKey
       SET p.EndDate = p.EndDate - INTERVAL d.DelayDays DAY
     WHERE d.UserKey = p_UserKey AND d.DelayKey = vKey;
    IF ROW_COUNT() = 0 THEN SELECT 0 AS Result; LEAVE main; END IF;
  ELSE
    INSERT INTO galnozo.member_delay (UserKey, MemberKey, ProgramKey, DelayStartDate, DelayEndDate)
      VALUES (p_UserKey, p_MemberKey, p_ProgramKey, IFNULL(p_DelayStartDate, NOW()), IFNULL(p_DelayEndDate, NOW()));
    SET vKey = LAST_INSERT_ID();
  END IF;
  UPDATE galnozo.member_delay SET MemberKey = p_MemberKey, ProgramKey = p_ProgramKey, DelayDiv = IFNULL(p_DelayDiv, TRUE),
         DelayName = IFNULL(p_DelayName, ''), DelayStartDate = IFNULL(p_DelayStartDate, DelayStartDate),
         DelayEndDate = IFNULL(p_DelayEndDate, DelayEndDate), DelayDays = IFNULL(p_DelayDays, 0), EtcMemo = IFNULL(p_EtcMemo, '')
   WHERE DelayKey = vKey;
  UPDATE galnozo.member_program SET EndDate = EndDate + INTERVAL IFNULL(p_DelayDays, 0) DAY WHERE ProgramKey = p_ProgramKey;
  CALL galnozo.sbMemberStatusRefresh(p_MemberKey);
  SELECT vKey AS Result;
END //

-- Extends every running program of the member by @DelayDays from today. Returns how many.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_DELAY_INSERT_ALL(p_UserKey INT, p_MemberKey INT, p_DelayName VARCHAR(100),
  p_DelayDays INT, p_EtcMemo VARCHAR(2000))
BEGIN
  CREATE OR REPLACE TEMPORARY TABLE tmpDelayProgram AS
    SELECT ProgramKey FROM galnozo.member_program
     WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND galnozo.fnProgramStatus(ProgramKey) = '진행';
  INSERT INTO galnozo.member_delay (UserKey, MemberKey, ProgramKey, DelayDiv, DelayName, DelayStartDate, DelayEndDate, DelayDays, EtcMemo)
    SELECT p_UserKey, p_MemberKey, ProgramKey, FALSE, IFNULL(p_DelayName, ''), CURDATE(),
           CURDATE() + INTERVAL IFNULL(p_DelayDays, 0) DAY, IFNULL(p_DelayDays, 0), IFNULL(p_EtcMemo, '')
      FROM tmpDelayProgram;
  UPDATE galnozo.member_program SET EndDate = EndDate + INTERVAL IFNULL(p_DelayDays, 0) DAY
   WHERE ProgramKey IN (SELECT ProgramKey FROM tmpDelayProgram);
  SELECT COUNT(*) AS Result FROM tmpDelayProgram;
  DROP TEMPORARY TABLE tmpDelayProgram;
  CALL galnozo.sbMemberStatusRefresh(p_MemberKey);
END //

-- Removes the entry and takes its days back from the program's end date.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_DELAY_DELETE(p_UserKey INT, p_DelayKey INT)
BEGIN
  DECLARE vMember INT DEFAULT (SELECT MemberKey FROM galnozo.member_delay WHERE UserKey = p_UserKey AND DelayKey = p_DelayKey);
  UPDATE galnozo.member_program p JOIN galnozo.member_delay d ON d.ProgramKey = p.ProgramKey
     SET p.EndDate = p.EndDate - INTERVAL d.DelayDays DAY
   WHERE d.UserKey = p_UserKey AND d.DelayKey = p_DelayKey;
  DELETE FROM galnozo.member_delay WHERE UserKey = p_UserKey AND DelayKey = p_DelayKey;
  SELECT ROW_COUNT() AS Result;
  CALL galnozo.sbMemberStatusRefresh(vMember);
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_DELAY_SELECT(p_UserKey INT, p_DelayKey INT, p_MemberKey INT,
  p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
  SELECT d.DelayKey, d.MemberKey, d.ProgramKey, d.DelayDiv, d.DelayName, d.DelayStartDate, d.DelayEndDate, d.DelayDays,
         d.EtcMemo, d.RegDate, IFNULL(e.ProductName, '') AS ProductName
    FROM galnozo.member_delay d
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = d.ProgramKey
    LEFT JOIN galnozo.product e ON e.ProductKey = p.ProductKey
   WHERE d.UserKey = p_UserKey
     AND (IFNULL(p_DelayKey, 0) = 0 OR d.DelayKey = p_DelayKey)
     AND (IFNULL(p_MemberKey, 0) = 0 OR d.MemberKey = p_MemberKey)
     AND (p_StartDate IS NULL OR DATE(d.DelayEndDate) >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR DATE(d.DelayStartDate) <= DATE(p_EndDate))
   ORDER BY d.DelayStartDate DESC, d.DelayKey DESC;
END //

-- Pauses and extensions of the account's members whose dates meet the range.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PROGRAM_DELAY_SELECT_LIST(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_MemberStatus VARCHAR(10), p_MemberGroupKey VARCHAR(10), p_StartDate DATETIME, p_EndDate DATETIME, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT d.DelayKey, m.MemberKey, m.Gender, m.MemberNo, m.MemberName, m.NickName, m.Mobile, d.RegDate,
         IFNULL(e.ProductName, '') AS ProductName, d.DelayDiv, d.DelayName, d.DelayStartDate, d.DelayEndDate, d.DelayDays, d.EtcMemo
    FROM galnozo.member_delay d
    JOIN galnozo.member m ON m.MemberKey = d.MemberKey
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = d.ProgramKey
    LEFT JOIN galnozo.product e ON e.ProductKey = p.ProductKey
   WHERE d.UserKey = p_UserKey AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_MemberStatus, '') = '' OR galnozo.fnMemberStatus(m.MemberKey) = p_MemberStatus)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (p_StartDate IS NULL OR DATE(d.DelayEndDate) >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR DATE(d.DelayStartDate) <= DATE(p_EndDate))
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%') OR d.DelayName LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY d.DelayStartDate DESC, d.DelayKey DESC;
END //

-- ---------------------------------------------------------------- payments
DELIMITER ;

-- A payment with what it paid for (program, locker, sportswear) and its member.
CREATE OR REPLACE VIEW galnozo.vwMemberPayment AS
  SELECT y.PaymentKey, y.UserKey, y.MemberKey, y.MemberProgramKey, y.MemberLockerKey, y.MemberWearKey, y.DiscountKey,
         y.PaymentName, y.SalePrice, y.PayPrice, y.UnPayPrice, y.PayMethod, y.PayBank, y.CreditInstall, y.CashReceiptTF,
         y.PayDate, y.PaymentUserName, y.EtcMemo, y.KsCatKey, y.InnoPayMoid, y.eReceiptCode, y.RefundTF, y.RegDate,
         m.MemberNo, m.MemberName, m.NickName, m.Mobile, m.GroupKey AS MemberGroupKey, m.LoginKey,
         IFNULL(p.StartDate, y.PayDate) AS StartDate, IFNULL(p.EndDate, y.PayDate) AS EndDate,
         IFNULL(d.ProductKey, 0) AS ProductKey, IFNULL(d.GroupKey, 0) AS ProductGroupKey,
         IFNULL(d.ProductName, y.PaymentName) AS ProductName,
         IFNULL(CONCAT(lb.LockerName, ' ', ml.LockerNumber), '') AS LockerName, IFNULL(w.WearName, '') AS WearName,
         '' AS DiscountName
    FROM galnozo.member_payment y
    JOIN galnozo.member m ON m.MemberKey = y.MemberKey
    LEFT JOIN galnozo.member_program p ON p.ProgramKey = y.MemberProgramKey
    LEFT JOIN galnozo.product d ON d.ProductKey = p.ProductKey
    LEFT JOIN galnozo.member_locker ml ON ml.MemberLockerKey = y.MemberLockerKey
    LEFT JOIN galnozo.locker_bank lb ON lb.LockerKey = ml.LockerKey
    LEFT JOIN galnozo.member_wear mw ON mw.MemberWearKey = y.MemberWearKey
    LEFT JOIN galnozo.wear w ON w.WearKey = mw.WearKey;

DELIMITER //

-- Upsert by @PaymentKey (0: new). A new payment for a program gives the program the period and
-- count the form worked out (@ProductEndDate, @LimitCount, @UnlimitTF). An edit
-- (frmMemberPaymentModify) changes the amounts, method and date only. @SendSmsTF (the form's tick)
-- queues the account's payment notice (automatic message kind 4: its text and sender) to the member,
-- as CS_SMS_SEND_AUTO queues and charges it. Returns the payment key.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_INSERT(p_UserKey INT, p_PaymentKey INT, p_MemberKey INT,
  p_SalePrice INT, p_PayPrice INT, p_UnPayPrice INT, p_PayMethod VARCHAR(20), p_PayBank VARCHAR(50), p_CreditInstall INT,
  p_EtcMemo VARCHAR(2000), p_PayDate DATETIME, p_CashReceiptTF BOOLEAN, p_SmsProductName VARCHAR(100), p_SendSmsTF BOOLEAN,
  p_PaymentUserName VARCHAR(50), p_MemberProgramKey INT, p_ProductEndDate DATETIME, p_LimitCount INT, p_UnlimitTF BOOLEAN,
  p_MemberLockerKey INT, p_MemberWearKey INT, p_DiscountKey INT, p_eReceiptCode VARCHAR(20), p_KsCatKey INT)
main: BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_PaymentKey, 0);
  DECLARE vProgram INT DEFAULT IFNULL(p_MemberProgramKey, 0);
  DECLARE vResult INT;
  DECLARE vMessage VARCHAR(4000);
  DECLARE vSender VARCHAR(20);
  DECLARE vLms BOOLEAN;
  DECLARE vName, vMobile VARCHAR(50);
  IF NOT EXISTS (SELECT 1 FROM galnozo.member WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey)
     OR (vKey > 0 AND NOT EXISTS (SELECT 1 FROM galnozo.member_payment WHERE UserKey = p_UserKey AND PaymentKey = vKey))
     OR (vProgram > 0 AND NOT EXISTS (SELECT 1 FROM galnozo.member_program WHERE UserKey = p_UserKey AND ProgramKey = vProgram AND MemberKey = p_MemberKey)) THEN
    SELECT 0 AS Result; LEAVE main;
  END IF;
  IF vKey = 0 THEN
    INSERT INTO galnozo.member_payment (UserKey, MemberKey, MemberProgramKey, MemberLockerKey, MemberWearKey, DiscountKey,
                                        PaymentName, PayDate, eReceiptCode)
      VALUES (p_UserKey, p_MemberKey, vProgram, IFNULL(p_MemberLockerKey, 0), IFNULL(p_MemberWearKey, 0), IFNULL(p_DiscountKey, 0),
              IFNULL(NULLIF(p_SmsProductName, ''), IFNULL((SELECT d.ProductName FROM galnozo.member_program p
                                                            JOIN galnozo.product d ON d.ProductKey = p.ProductKey WHERE p.ProgramKey = vProgram), '')),
              IFNULL(p_PayDate, NOW()), IFNULL(p_eReceiptCode, ''));
    SET vKey = LAST_INSERT_ID();
    IF vProgram > 0 THEN
      UPDATE galnozo.member_program SET EndDate = IFNULL(p_ProductEndDate, EndDate), RemainCount = IFNULL(p_LimitCount, RemainCount),
             UnlimitTF = IFNULL(p_UnlimitTF, UnlimitTF)
       WHERE ProgramKey = vProgram;
    END IF;
  END IF;
  UPDATE galnozo.member_payment SET SalePrice = IFNULL(p_SalePrice, 0), PayPrice = IFNULL(p_PayPrice, 0),
         UnPayPrice = IFNULL(p_UnPayPrice, 0), PayMethod = IFNULL(p_PayMethod, ''), PayBank = IFNULL(p_PayBank, ''),
         CreditInstall = IFNULL(p_CreditInstall, 1), EtcMemo = IFNULL(p_EtcMemo, ''), PayDate = IFNULL(p_PayDate, PayDate),
         CashReceiptTF = IFNULL(p_CashReceiptTF, FALSE), PaymentUserName = IFNULL(p_PaymentUserName, ''),
         KsCatKey = IFNULL(p_KsCatKey, KsCatKey)
   WHERE PaymentKey = vKey;
  CALL galnozo.sbMemberStatusRefresh(p_MemberKey);
  IF IFNULL(p_SendSmsTF, FALSE) THEN
    SELECT SmsMessage, Sender, LmsTF INTO vMessage, vSender, vLms FROM galnozo.auto_sms WHERE UserKey = p_UserKey AND SmsType = 4;
    SELECT MemberName, Mobile INTO vName, vMobile FROM galnozo.member WHERE MemberKey = p_MemberKey AND UserKey = p_UserKey AND SmsTF;
    IF vMessage IS NOT NULL AND vMobile IS NOT NULL THEN
      SET vMessage = REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(vMessage,
                       '#MemberName#', vName), '#CompanyTitle#', (SELECT CompanyTitle FROM galnozo.account WHERE UserKey = p_UserKey)),
                       '#Date#', DATE_FORMAT(IFNULL(p_PayDate, NOW()), '%Y-%m-%d')), '#Time#', DATE_FORMAT(IFNULL(p_PayDate, NOW()), '%H:%i')),
                       '#Price#', FORMAT(IFNULL(p_PayPrice, 0), 0)), '#Product#', IFNULL(p_SmsProductName, ''));
      CALL galnozo.sms_enqueue(p_UserKey, vMobile, vSender, vMessage, IF(vLms, 'M', 'S'), NOW(), p_MemberKey, vName, '', vResult);
    END IF;
  END IF;
  SELECT vKey AS Result;
END //

-- A refund is a payment of the negative amount (@PayPrice < 0) for the program, which it ends
-- (종료). @LockerTF / @WearTF also end the member's locker / sportswear rentals. Returns its key.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_REFUND(p_UserKey INT, p_MemberKey INT, p_SalePrice INT, p_PayPrice INT,
  p_PayMethod VARCHAR(20), p_PayBank VARCHAR(50), p_EtcMemo VARCHAR(2000), p_PaymentUserName VARCHAR(50),
  p_MemberProgramKey INT, p_LockerTF BOOLEAN, p_WearTF BOOLEAN)
main: BEGIN
  DECLARE vKey INT;
  IF NOT EXISTS (SELECT 1 FROM galnozo.member_program WHERE UserKey = p_UserKey AND ProgramKey = p_MemberProgramKey AND MemberKey = p_MemberKey) THEN
    SELECT 0 AS Result; LEAVE main;
  END IF;
  INSERT INTO galnozo.member_payment (UserKey, MemberKey, MemberProgramKey, PaymentName, SalePrice, PayPrice, PayMethod, PayBank,
                                      EtcMemo, PaymentUserName, PayDate, RefundTF)
    SELECT p_UserKey, p_MemberKey, p_MemberProgramKey, CONCAT(d.ProductName, ' 환불'), IFNULL(p_SalePrice, 0), IFNULL(p_PayPrice, 0),
           IFNULL(p_PayMethod, ''), IFNULL(p_PayBank, ''), IFNULL(p_EtcMemo, ''), IFNULL(p_PaymentUserName, ''), NOW(), TRUE
      FROM galnozo.member_program p JOIN galnozo.product d ON d.ProductKey = p.ProductKey WHERE p.ProgramKey = p_MemberProgramKey;
  SET vKey = LAST_INSERT_ID();
  IF p_LockerTF THEN
    UPDATE galnozo.member_locker SET UseTF = 0 WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND UseTF;
  END IF;
  IF p_WearTF THEN
    UPDATE galnozo.member_wear SET UseTF = 0 WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND UseTF;
  END IF;
  CALL galnozo.sbMemberStatusRefresh(p_MemberKey);
  SELECT vKey AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_DELETE(p_UserKey INT, p_PaymentKey INT)
BEGIN
  DECLARE vMember INT DEFAULT (SELECT MemberKey FROM galnozo.member_payment WHERE UserKey = p_UserKey AND PaymentKey = p_PaymentKey);
  DELETE FROM galnozo.member_payment WHERE UserKey = p_UserKey AND PaymentKey = p_PaymentKey;
  SELECT ROW_COUNT() AS Result;
  CALL galnozo.sbMemberStatusRefresh(vMember);
END //

-- Payments by key, member, program or the payment screen's filters. @RefundTF False leaves refunds
-- out; @UserName is the staff member who took the payment.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_SELECT(p_UserKey INT, p_PaymentKey INT, p_MemberKey INT,
  p_MemberProgramKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN, p_UserName VARCHAR(50), p_MemberGroupKey VARCHAR(10),
  p_ProductGroupKey INT, p_ProductKey INT, p_PayMethod VARCHAR(20), p_PayBank VARCHAR(50), p_StartDate DATETIME,
  p_EndDate DATETIME, p_RefundTF BOOLEAN, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT * FROM galnozo.vwMemberPayment v
   WHERE v.UserKey = p_UserKey
     AND (IFNULL(p_PaymentKey, 0) = 0 OR v.PaymentKey = p_PaymentKey)
     AND (IFNULL(p_MemberKey, 0) = 0 OR v.MemberKey = p_MemberKey)
     AND (IFNULL(p_MemberProgramKey, 0) = 0 OR v.MemberProgramKey = p_MemberProgramKey)
     AND (IFNULL(p_MemberListTF, TRUE) OR v.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_UserName, '') = '' OR v.PaymentUserName = p_UserName)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR v.MemberGroupKey = p_MemberGroupKey)
     AND (IFNULL(p_ProductGroupKey, 0) = 0 OR v.ProductGroupKey = p_ProductGroupKey)
     AND (IFNULL(p_ProductKey, 0) = 0 OR v.ProductKey = p_ProductKey)
     AND (IFNULL(p_PayMethod, '') = '' OR v.PayMethod = p_PayMethod)
     AND (IFNULL(p_PayBank, '') = '' OR v.PayBank = p_PayBank)
     AND (p_StartDate IS NULL OR v.PayDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR v.PayDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_RefundTF, TRUE) OR NOT v.RefundTF)
     AND (IFNULL(p_SearchKeyword, '') = '' OR v.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR v.Mobile LIKE CONCAT('%', p_SearchKeyword, '%') OR v.ProductName LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY v.PayDate DESC, v.PaymentKey DESC;
END //

-- Totals per program over the same filters (no @SearchKeyword).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_SELECT_PRODUCT(p_UserKey INT, p_UserName VARCHAR(50),
  p_MemberGroupKey VARCHAR(10), p_ProductGroupKey INT, p_ProductKey INT, p_PayMethod VARCHAR(20), p_PayBank VARCHAR(50),
  p_StartDate DATETIME, p_EndDate DATETIME, p_RefundTF BOOLEAN)
BEGIN
  SELECT IF(v.ProductName = '', v.PaymentName, v.ProductName) AS ProductName, CAST(COUNT(*) AS SIGNED) AS PayCount,
         CAST(SUM(v.PayPrice) AS SIGNED) AS PayPrice, CAST(SUM(v.UnPayPrice) AS SIGNED) AS UnPayPrice
    FROM galnozo.vwMemberPayment v
   WHERE v.UserKey = p_UserKey
     AND (IFNULL(p_UserName, '') = '' OR v.PaymentUserName = p_UserName)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR v.MemberGroupKey = p_MemberGroupKey)
     AND (IFNULL(p_ProductGroupKey, 0) = 0 OR v.ProductGroupKey = p_ProductGroupKey)
     AND (IFNULL(p_ProductKey, 0) = 0 OR v.ProductKey = p_ProductKey)
     AND (IFNULL(p_PayMethod, '') = '' OR v.PayMethod = p_PayMethod)
     AND (IFNULL(p_PayBank, '') = '' OR v.PayBank = p_PayBank)
     AND (p_StartDate IS NULL OR v.PayDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR v.PayDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_RefundTF, TRUE) OR NOT v.RefundTF)
   GROUP BY 1 ORDER BY 1;
END //

-- What the member has paid in all (refunds count negative).
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_SELECT_SUM(p_UserKey INT, p_MemberKey INT)
BEGIN
  SELECT CAST(IFNULL(SUM(PayPrice), 0) AS SIGNED) AS PayPrice, CAST(IFNULL(SUM(UnPayPrice), 0) AS SIGNED) AS UnPayPrice
    FROM galnozo.member_payment WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey;
END //

-- Payments with an amount left to pay.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_SELECT_UNPAY(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_UserName VARCHAR(50), p_MemberGroupKey VARCHAR(10), p_ProductGroupKey INT, p_ProductKey INT, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT * FROM galnozo.vwMemberPayment v
   WHERE v.UserKey = p_UserKey AND v.UnPayPrice > 0
     AND (IFNULL(p_MemberListTF, TRUE) OR v.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_UserName, '') = '' OR v.PaymentUserName = p_UserName)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR v.MemberGroupKey = p_MemberGroupKey)
     AND (IFNULL(p_ProductGroupKey, 0) = 0 OR v.ProductGroupKey = p_ProductGroupKey)
     AND (IFNULL(p_ProductKey, 0) = 0 OR v.ProductKey = p_ProductKey)
     AND (IFNULL(p_SearchKeyword, '') = '' OR v.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR v.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY v.PayDate DESC, v.PaymentKey DESC;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_REFUND_SELECT(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_StartDate DATETIME, p_EndDate DATETIME, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT * FROM galnozo.vwMemberPayment v
   WHERE v.UserKey = p_UserKey AND v.RefundTF
     AND (IFNULL(p_MemberListTF, TRUE) OR v.LoginKey = p_LoginUserKey)
     AND (p_StartDate IS NULL OR v.PayDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR v.PayDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR v.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR v.Mobile LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY v.PayDate DESC, v.PaymentKey DESC;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_REFUND_SELECT_PRODUCT(p_UserKey INT, p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
  SELECT v.ProductName, CAST(COUNT(*) AS SIGNED) AS PayCount, CAST(SUM(v.PayPrice) AS SIGNED) AS PayPrice
    FROM galnozo.vwMemberPayment v
   WHERE v.UserKey = p_UserKey AND v.RefundTF
     AND (p_StartDate IS NULL OR v.PayDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR v.PayDate < DATE(p_EndDate) + INTERVAL 1 DAY)
   GROUP BY v.ProductName ORDER BY v.ProductName;
END //

-- Links the card terminal's cash-receipt transaction to the payment.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_UPDATE_CASHRECEIPT(p_UserKey INT, p_PaymentKey INT, p_KsCatKey INT)
BEGIN
  UPDATE galnozo.member_payment SET KsCatKey = IFNULL(p_KsCatKey, 0), CashReceiptTF = TRUE
   WHERE UserKey = p_UserKey AND PaymentKey = p_PaymentKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ---------------------------------------------------------------- points
-- Upsert by @PointKey (0: new; @MemberPoint signed). An edit with @PointModifyTF (현재 포인트 변경
-- 적용) changes the balance too; without it only the amount shown changes. Answers Result (the
-- key, 0: nothing done) and MemberPointSum, the balance after it.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_POINT_INSERT(p_UserKey INT, p_PointKey INT, p_MemberKey INT, p_MemberPoint INT,
  p_PointDepositTitle VARCHAR(100), p_SendSmsTF BOOLEAN, p_EtcMemo VARCHAR(2000), p_RegDate DATETIME, p_PointModifyTF BOOLEAN)
main: BEGIN
  DECLARE vKey INT DEFAULT IFNULL(p_PointKey, 0);
  IF NOT EXISTS (SELECT 1 FROM galnozo.member WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey)
     OR (vKey > 0 AND NOT EXISTS (SELECT 1 FROM galnozo.member_point WHERE UserKey = p_UserKey AND PointKey = vKey AND MemberKey = p_MemberKey)) THEN
    SELECT 0 AS Result, galnozo.fnMemberPoint(p_MemberKey) AS MemberPointSum; LEAVE main;
  END IF;
  IF vKey = 0 THEN
    INSERT INTO galnozo.member_point (UserKey, MemberKey, MemberPoint, RegDate)
      VALUES (p_UserKey, p_MemberKey, IFNULL(p_MemberPoint, 0), IFNULL(p_RegDate, NOW()));
    SET vKey = LAST_INSERT_ID();
  ELSEIF IFNULL(p_PointModifyTF, FALSE) THEN
    UPDATE galnozo.member_point SET MemberPoint = IFNULL(p_MemberPoint, 0), RecordPoint = NULL WHERE PointKey = vKey;
  ELSE
    UPDATE galnozo.member_point SET RecordPoint = IFNULL(p_MemberPoint, 0) WHERE PointKey = vKey;
  END IF;
  UPDATE galnozo.member_point SET PointDepositTitle = IFNULL(p_PointDepositTitle, ''), EtcMemo = IFNULL(p_EtcMemo, ''),
         RegDate = IFNULL(p_RegDate, RegDate)
   WHERE PointKey = vKey;
  SELECT vKey AS Result, galnozo.fnMemberPoint(p_MemberKey) AS MemberPointSum;
END //

-- With @PointModifyTF the entry goes and the balance with it; without, it only leaves the lists.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_POINT_DELETE(p_UserKey INT, p_PointKey INT, p_PointModifyTF BOOLEAN)
BEGIN
  IF IFNULL(p_PointModifyTF, FALSE) THEN
    DELETE FROM galnozo.member_point WHERE UserKey = p_UserKey AND PointKey = p_PointKey;
  ELSE
    UPDATE galnozo.member_point SET DeleteTF = 1 WHERE UserKey = p_UserKey AND PointKey = p_PointKey;
  END IF;
  SELECT ROW_COUNT() AS Result;
END //

-- Sets the balance to 0 with an entry of minus the balance.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_POINT_UPDATE_INIT(p_UserKey INT, p_MemberKey INT)
BEGIN
  INSERT INTO galnozo.member_point (UserKey, MemberKey, MemberPoint, PointDepositTitle)
    SELECT p_UserKey, p_MemberKey, -galnozo.fnMemberPoint(p_MemberKey), '포인트 초기화'
      FROM galnozo.member WHERE UserKey = p_UserKey AND MemberKey = p_MemberKey AND galnozo.fnMemberPoint(p_MemberKey) <> 0;
  SELECT ROW_COUNT() AS Result;
END //

-- A member's entries, or one entry, or the payment screen's list: @PointDiv 1 additions, -1 uses.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_POINT_SELECT(p_UserKey INT, p_PointKey INT, p_MemberKey INT, p_StartDate DATETIME,
  p_EndDate DATETIME, p_LoginUserKey INT, p_MemberListTF BOOLEAN, p_MemberGroupKey VARCHAR(10), p_PointDiv VARCHAR(10),
  p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT t.PointKey, t.MemberKey, t.PointDepositTitle, IFNULL(t.RecordPoint, t.MemberPoint) AS MemberPoint, t.EtcMemo, t.RegDate,
         m.MemberNo, m.MemberName, m.NickName, m.Mobile
    FROM galnozo.member_point t JOIN galnozo.member m ON m.MemberKey = t.MemberKey
   WHERE t.UserKey = p_UserKey AND NOT t.DeleteTF
     AND (IFNULL(p_PointKey, 0) = 0 OR t.PointKey = p_PointKey)
     AND (IFNULL(p_MemberKey, 0) = 0 OR t.MemberKey = p_MemberKey)
     AND (p_StartDate IS NULL OR t.RegDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR t.RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_PointDiv, '0') IN ('', '0') OR SIGN(IFNULL(t.RecordPoint, t.MemberPoint)) = p_PointDiv)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%') OR t.PointDepositTitle LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY t.RegDate DESC, t.PointKey DESC;
END //

DELIMITER ;

DELIMITER //

-- ucMemberList [직장 정보]: members with their job and company details.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_SELECT_LIST_COMPANY(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_MemberStatus VARCHAR(10), p_MemberGroupKey VARCHAR(10), p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT m.MemberKey, m.MemberNo, m.MemberName, m.NickName, m.Gender, m.JobName, m.CompanyTitle, m.JobPart, m.JobPosition,
         m.CompanyTel, m.CompanyFax, m.CompanyAddr, IFNULL(g.GroupName, '') AS GroupName, IFNULL(g.GroupBackColor, -1) AS GroupBackColor
    FROM galnozo.member m LEFT JOIN galnozo.member_group g ON g.GroupKey = m.GroupKey
   WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF
     AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_MemberStatus, '') = '' OR galnozo.fnMemberStatus(m.MemberKey) = p_MemberStatus)
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%')
          OR m.CompanyTitle LIKE CONCAT('%', p_SearchKeyword, '%') OR m.JobName LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY m.CompanyTitle = '', m.CompanyTitle, m.MemberName;
END //

DELIMITER ;
