-- Stand-in procedures for the account and its staff logins, the settings and lookup lists, the work
-- tools (notice, plans, business log, memos), the vendor's customer centre, the card terminal, the
-- service billing, the vendor's infrastructure, and the statistics the status screens draw.
-- Tables in schema_account.sql; the login path itself is procs.sql's.
-- As in procs.sql: parameter p_X is the request's field X, NULL when the request left it out.
-- Billing stays unpaid here: nothing marks a payment paid, and no procedure grants a licence.

DELIMITER //

-- ================================================================ users / login / account
-- Sign-up. -99: a required field is missing; -1: the id is taken (an account or a staff login).
-- A new account starts with a free allowance of 50 members (MemberLimit; more is bought).
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_INSERT(p_UserName VARCHAR(50), p_UserMobile VARCHAR(20), p_CompanyTitle VARCHAR(100),
  p_UserDivKey INT, p_UserAddrIdx INT, p_UserEmailId VARCHAR(100), p_UserPwd VARCHAR(64), p_UserPwdMask VARCHAR(50),
  p_SmsEventTF BOOLEAN, p_EmailEventTF BOOLEAN, p_ShopAddress VARCHAR(300), p_UserEmail VARCHAR(100))
BEGIN
  DECLARE vKey INT DEFAULT 0;
  IF IFNULL(p_UserName, '') = '' OR IFNULL(p_UserMobile, '') = '' OR IFNULL(p_UserEmailId, '') = '' OR IFNULL(p_UserPwd, '') = '' THEN
    SELECT -99 AS UserKey, '' AS AuthId;
  ELSEIF EXISTS (SELECT 1 FROM galnozo.account WHERE UserEmailId = p_UserEmailId)
      OR EXISTS (SELECT 1 FROM galnozo.staff_login WHERE LoginId = p_UserEmailId) THEN
    SELECT -1 AS UserKey, '' AS AuthId;
  ELSE
    INSERT INTO galnozo.account (UserEmailId, UserPwd, UserPwdMask, UserName, UserMobile, UserEmail, CompanyTitle, UserDivKey,
                                 UserAddrIdx, AuthId, MemberLimit, SmsEventTF, EmailEventTF)
      VALUES (LOWER(p_UserEmailId), p_UserPwd, IFNULL(p_UserPwdMask, ''), p_UserName, p_UserMobile, IFNULL(p_UserEmail, ''),
              IFNULL(p_CompanyTitle, ''), IFNULL(p_UserDivKey, 0), IFNULL(p_UserAddrIdx, 0), REPLACE(UUID(), '-', ''), 50,
              IFNULL(p_SmsEventTF, FALSE), IFNULL(p_EmailEventTF, FALSE));
    SET vKey = LAST_INSERT_ID();
    INSERT INTO galnozo.tenant_settings (UserKey, Etc1Name, Etc2Name, ShopName, ShopAddress)
      VALUES (vKey, '기타1', '기타2', IFNULL(p_CompanyTitle, ''), IFNULL(p_ShopAddress, ''));
    SELECT UserKey, AuthId FROM galnozo.account WHERE UserKey = vKey;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SELECT_DUPLICHECK(p_UserId VARCHAR(100))
BEGIN
  SELECT (SELECT COUNT(*) FROM galnozo.account WHERE UserEmailId = p_UserId)
       + (SELECT COUNT(*) FROM galnozo.staff_login WHERE LoginId = p_UserId) AS UserCount;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SELECT_FINDID(p_UserName VARCHAR(50), p_UserMobile VARCHAR(20))
BEGIN
  SELECT UserEmailId, RegDate FROM galnozo.account
   WHERE UserName = p_UserName AND REPLACE(UserMobile, '-', '') = REPLACE(p_UserMobile, '-', '') AND NOT SecedeTF
   ORDER BY RegDate;
END //

-- A new password after the identity check of the find form.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_UPDATE_PWD(p_UserEmailId VARCHAR(100), p_UserPwd VARCHAR(64))
BEGIN
  UPDATE galnozo.account SET UserPwd = p_UserPwd WHERE UserEmailId = p_UserEmailId AND NOT SecedeTF AND IFNULL(p_UserPwd, '') <> '';
  SELECT ROW_COUNT() AS Result;
END //

-- 1: changed; -2: the new password is the old one; 0: the old password does not match.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_UPDATE_PWD_CHANGE(p_UserKey INT, p_OldPwd VARCHAR(64), p_UserPwd VARCHAR(64))
BEGIN
  IF NOT EXISTS (SELECT 1 FROM galnozo.account WHERE UserKey = p_UserKey AND LOWER(UserPwd) = LOWER(p_OldPwd)) THEN
    SELECT 0 AS Result;
  ELSEIF LOWER(p_OldPwd) = LOWER(p_UserPwd) THEN
    SELECT -2 AS Result;
  ELSE
    UPDATE galnozo.account SET UserPwd = p_UserPwd WHERE UserKey = p_UserKey;
    SELECT 1 AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOGINUSER_UPDATE_PWD_CHANGE(p_UserKey INT, p_LoginKey INT, p_OldPwd VARCHAR(64), p_UserPwd VARCHAR(64))
BEGIN
  IF NOT EXISTS (SELECT 1 FROM galnozo.staff_login WHERE UserKey = p_UserKey AND LoginKey = p_LoginKey AND LOWER(LoginPwd) = LOWER(p_OldPwd)) THEN
    SELECT 0 AS Result;
  ELSEIF LOWER(p_OldPwd) = LOWER(p_UserPwd) THEN
    SELECT -2 AS Result;
  ELSE
    UPDATE galnozo.staff_login SET LoginPwd = p_UserPwd WHERE LoginKey = p_LoginKey;
    SELECT 1 AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SELECT_PWD_CONFIRM(p_UserKey INT, p_LoginKey INT, p_UserPwd VARCHAR(64))
BEGIN
  IF IFNULL(p_LoginKey, 0) = 0 THEN
    SELECT COUNT(*) AS Result FROM galnozo.account WHERE UserKey = p_UserKey AND LOWER(UserPwd) = LOWER(p_UserPwd);
  ELSE
    SELECT COUNT(*) AS Result FROM galnozo.staff_login WHERE UserKey = p_UserKey AND LoginKey = p_LoginKey AND LOWER(LoginPwd) = LOWER(p_UserPwd);
  END IF;
END //

-- Withdrawal of the owner's account: it keeps its id (taken for good) and no password opens it.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SECEDE(p_UserEmailId VARCHAR(100), p_UserPwd VARCHAR(64), p_LastFeed VARCHAR(2000))
BEGIN
  UPDATE galnozo.account SET SecedeTF = 1, SecedeDate = NOW(), UserPwd = '', AuthId = '', LastFeed = IFNULL(p_LastFeed, '')
   WHERE UserEmailId = p_UserEmailId AND LOWER(UserPwd) = LOWER(p_UserPwd) AND IFNULL(p_UserPwd, '') <> '' AND NOT SecedeTF;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SELECT_BLOCK(p_UserKey INT, p_LoginKey INT)
BEGIN
  SELECT a.BlockTF OR a.SecedeTF OR IFNULL(NOT s.UseTF, FALSE) AS BlockTF
    FROM galnozo.account a LEFT JOIN galnozo.staff_login s ON s.UserKey = a.UserKey AND s.LoginKey = p_LoginKey
   WHERE a.UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SELECT_LIMITDATE(p_UserKey INT)
BEGIN
  SELECT LimitDate FROM galnozo.account WHERE UserKey = p_UserKey AND LimitDate IS NOT NULL;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_UPDATE_USERINFO(p_UserKey INT, p_UserName VARCHAR(50), p_UserTel VARCHAR(20),
  p_UserMobile VARCHAR(20), p_UserEmail VARCHAR(100), p_UserDivKey INT, p_UserAddrIdx INT)
BEGIN
  UPDATE galnozo.account SET UserName = IFNULL(p_UserName, UserName), UserTel = IFNULL(p_UserTel, UserTel),
         UserMobile = IFNULL(p_UserMobile, UserMobile), UserEmail = IFNULL(p_UserEmail, UserEmail),
         UserDivKey = IFNULL(p_UserDivKey, UserDivKey), UserAddrIdx = IFNULL(p_UserAddrIdx, UserAddrIdx)
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.account WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_USERDIV_SELECT(p_UserKey INT)
BEGIN
  SELECT UserDivKey, UserDivName FROM galnozo.user_div ORDER BY UserDivKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MANAGE_UPDATE_HAPPYCALL_DENY(p_UserKey INT, p_HappyCallDenyTF BOOLEAN)
BEGIN
  UPDATE galnozo.account SET HappyCallDenyTF = IFNULL(p_HappyCallDenyTF, FALSE) WHERE UserKey = p_UserKey;
  SELECT IF(EXISTS (SELECT 1 FROM galnozo.account WHERE UserKey = p_UserKey), 1, -1) AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_NAMEAUTH_SELECT(p_UserKey INT)
BEGIN
  SELECT NameAuthTF, RealName FROM galnozo.account WHERE UserKey = p_UserKey;
END //

-- The same answer under the database name the name-auth wait form is given.
CREATE OR REPLACE PROCEDURE PJ_VitaminFIT.CS_USER_NAMEAUTH_SELECT(p_UserKey INT)
BEGIN
  SELECT NameAuthTF, RealName FROM galnozo.account WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_NAMEAUTH_DELETE(p_UserKey INT)
BEGIN
  UPDATE galnozo.account SET NameAuthTF = 0, RealName = '' WHERE UserKey = p_UserKey AND NameAuthTF;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SECURITY_SELECT(p_UserKey INT)
BEGIN
  SELECT UnknownIpMobileTF FROM galnozo.account WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SECURITY_UPDATE(p_UserKey INT, p_UnknownIpMobileTF BOOLEAN)
BEGIN
  UPDATE galnozo.account SET UnknownIpMobileTF = IFNULL(p_UnknownIpMobileTF, FALSE) WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.account WHERE UserKey = p_UserKey;
END //

-- The refund itself is the vendor's (CO_CALROFEN..CS_REFUNDREQ_INSERT); this marks the account.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_USERINFO_UPDATE_REFUND(p_UserKey INT)
BEGIN
  UPDATE galnozo.account SET RefundReqTF = 1 WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.account WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_VITAMIN_MEMBERLIMIT_SELECT(p_CurrentLimit INT)
BEGIN
  SELECT LimitIdx, ReleaseLimit, PayPrice FROM galnozo.member_limit_price
   WHERE p_CurrentLimit >= 0 AND ReleaseLimit > p_CurrentLimit ORDER BY LimitIdx;
END //

-- Staff logins: LoginKey 0 adds one (-1: the id is taken), else updates it; an empty password keeps the old one.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOGINUSER_INSERT(p_UserKey INT, p_LoginKey INT, p_LoginId VARCHAR(100), p_LoginPwd VARCHAR(64),
  p_LoginName VARCHAR(50), p_UseTF BOOLEAN, p_MobileTF BOOLEAN, p_MemberListTF BOOLEAN, p_MemberProgramTF BOOLEAN,
  p_MemberPaymentTF BOOLEAN, p_MenuAttendTF BOOLEAN, p_MenuPaymentTF BOOLEAN, p_MenuStatusTF BOOLEAN, p_PermitMemberAddTF BOOLEAN,
  p_PermitMemberRemoveTF BOOLEAN, p_SmsTF BOOLEAN, p_ExcelTF BOOLEAN, p_PrintTF BOOLEAN, p_NameModifyTF BOOLEAN)
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.account WHERE UserEmailId = p_LoginId)
     OR EXISTS (SELECT 1 FROM galnozo.staff_login WHERE LoginId = p_LoginId AND LoginKey <> IFNULL(p_LoginKey, 0)) THEN
    SELECT -1 AS Result;
  ELSEIF IFNULL(p_LoginKey, 0) = 0 THEN
    INSERT INTO galnozo.staff_login (UserKey, LoginId, LoginPwd, LoginName, UseTF, MobileTF, MemberListTF, MemberProgramTF, MemberPaymentTF,
                                     MenuAttendTF, MenuPaymentTF, MenuStatusTF, PermitMemberAddTF, PermitMemberRemoveTF, SmsTF, ExcelTF,
                                     PrintTF, NameModifyTF, LastLoginDate)
      VALUES (p_UserKey, p_LoginId, p_LoginPwd, IFNULL(p_LoginName, ''), IFNULL(p_UseTF, 1), IFNULL(p_MobileTF, 0), IFNULL(p_MemberListTF, 1),
              IFNULL(p_MemberProgramTF, 1), IFNULL(p_MemberPaymentTF, 1), IFNULL(p_MenuAttendTF, 1), IFNULL(p_MenuPaymentTF, 1),
              IFNULL(p_MenuStatusTF, 1), IFNULL(p_PermitMemberAddTF, 1), IFNULL(p_PermitMemberRemoveTF, 1), IFNULL(p_SmsTF, 1),
              IFNULL(p_ExcelTF, 1), IFNULL(p_PrintTF, 1), IFNULL(p_NameModifyTF, 1), NOW());   -- the list's CDate reads a date
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.staff_login SET LoginId = IFNULL(p_LoginId, LoginId),
           LoginPwd = IF(IFNULL(p_LoginPwd, '') = '', LoginPwd, p_LoginPwd), LoginName = IFNULL(p_LoginName, LoginName),
           UseTF = IFNULL(p_UseTF, UseTF), MobileTF = IFNULL(p_MobileTF, MobileTF), MemberListTF = IFNULL(p_MemberListTF, MemberListTF),
           MemberProgramTF = IFNULL(p_MemberProgramTF, MemberProgramTF), MemberPaymentTF = IFNULL(p_MemberPaymentTF, MemberPaymentTF),
           MenuAttendTF = IFNULL(p_MenuAttendTF, MenuAttendTF), MenuPaymentTF = IFNULL(p_MenuPaymentTF, MenuPaymentTF),
           MenuStatusTF = IFNULL(p_MenuStatusTF, MenuStatusTF), PermitMemberAddTF = IFNULL(p_PermitMemberAddTF, PermitMemberAddTF),
           PermitMemberRemoveTF = IFNULL(p_PermitMemberRemoveTF, PermitMemberRemoveTF), SmsTF = IFNULL(p_SmsTF, SmsTF),
           ExcelTF = IFNULL(p_ExcelTF, ExcelTF), PrintTF = IFNULL(p_PrintTF, PrintTF), NameModifyTF = IFNULL(p_NameModifyTF, NameModifyTF)
     WHERE UserKey = p_UserKey AND LoginKey = p_LoginKey;
    SELECT IF(EXISTS (SELECT 1 FROM galnozo.staff_login WHERE UserKey = p_UserKey AND LoginKey = p_LoginKey), p_LoginKey, 0) AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_LOGINUSER_DELETE(p_UserKey INT, p_LoginKey INT)
BEGIN
  DELETE FROM galnozo.staff_login WHERE UserKey = p_UserKey AND LoginKey = p_LoginKey;
  SELECT ROW_COUNT() AS Result;
END //

-- The work log of the account between the dates, newest first; who did it and on which member.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_WORKLOG_SELECT(p_UserKey INT, p_StartDate DATETIME, p_EndDate DATETIME, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT w.WorkDate, w.WorkDiv, w.LoginKey, IFNULL(s.LoginName, a.UserName) AS LoginName, IFNULL(s.LoginId, a.UserEmailId) AS LoginId,
         a.UserName, a.UserEmailId, w.WorkLog, IFNULL(m.MemberName, '') AS MemberName, w.MobileTF
    FROM galnozo.worklog w JOIN galnozo.account a ON a.UserKey = w.UserKey
    LEFT JOIN galnozo.staff_login s ON s.LoginKey = w.LoginKey AND w.LoginKey > 0
    LEFT JOIN galnozo.member m ON m.MemberKey = w.MemberKey AND w.MemberKey > 0
   WHERE w.UserKey = p_UserKey
     AND (p_StartDate IS NULL OR w.WorkDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR w.WorkDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR w.WorkLog LIKE CONCAT('%', p_SearchKeyword, '%')
          OR IFNULL(m.MemberName, '') LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY w.WorkKey DESC;
END //

-- ================================================================ config / lookups
-- Lists come back in SortOrder; a new item goes last. _UPDATE_SWAP first numbers the account's rows
-- 1..n in their shown order, then exchanges the places of @Key1 and @Key2. The table and key names
-- come only from the procedures below; the values go in as parameters.
CREATE OR REPLACE PROCEDURE galnozo.sbSwapSortOrder(p_Table VARCHAR(30), p_KeyCol VARCHAR(30), p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  IF CONCAT(p_Table, '.', p_KeyCol) IN ('member_group.GroupKey', 'product_group.GroupKey', 'product.ProductKey', 'reg_reason.RegReasonKey',
      'adver_channel.AdverChannelKey', 'bank_account.BankKey', 'memo_group.MemoGroupKey', 'catalog_backimg.BackImgKey') THEN
    SET @n = 0, @o1 = NULL, @o2 = NULL;
    EXECUTE IMMEDIATE CONCAT('UPDATE galnozo.', p_Table, ' SET SortOrder = (@n := @n + 1) WHERE UserKey = ? ORDER BY SortOrder, ', p_KeyCol) USING p_UserKey;
    EXECUTE IMMEDIATE CONCAT('SELECT SortOrder INTO @o1 FROM galnozo.', p_Table, ' WHERE UserKey = ? AND ', p_KeyCol, ' = ?') USING p_UserKey, p_Key1;
    EXECUTE IMMEDIATE CONCAT('SELECT SortOrder INTO @o2 FROM galnozo.', p_Table, ' WHERE UserKey = ? AND ', p_KeyCol, ' = ?') USING p_UserKey, p_Key2;
    IF @o1 IS NOT NULL AND @o2 IS NOT NULL THEN
      EXECUTE IMMEDIATE CONCAT('UPDATE galnozo.', p_Table, ' SET SortOrder = IF(', p_KeyCol, ' = ?, ?, ?) WHERE UserKey = ? AND ', p_KeyCol, ' IN (?, ?)')
        USING p_Key1, @o2, @o1, p_UserKey, p_Key1, p_Key2;
    END IF;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_GROUP_INSERT(p_UserKey INT, p_GroupKey INT, p_GroupName VARCHAR(50), p_GroupBackColor INT)
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.member_group WHERE UserKey = p_UserKey AND GroupName = p_GroupName AND GroupKey <> IFNULL(p_GroupKey, 0)) THEN
    SELECT -1 AS Result;
  ELSEIF IFNULL(p_GroupKey, 0) = 0 THEN
    INSERT INTO galnozo.member_group (UserKey, GroupName, GroupBackColor, SortOrder)
      SELECT p_UserKey, p_GroupName, IFNULL(p_GroupBackColor, -1), IFNULL(MAX(SortOrder), 0) + 1 FROM galnozo.member_group WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.member_group SET GroupName = p_GroupName, GroupBackColor = IFNULL(p_GroupBackColor, GroupBackColor)
     WHERE UserKey = p_UserKey AND GroupKey = p_GroupKey;
    SELECT p_GroupKey AS Result;
  END IF;
END //

-- Members of a removed group are left without one.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_GROUP_DELETE(p_UserKey INT, p_GroupKey INT)
BEGIN
  DELETE FROM galnozo.member_group WHERE UserKey = p_UserKey AND GroupKey = p_GroupKey;
  SELECT ROW_COUNT() AS Result;
  UPDATE galnozo.member SET GroupKey = 0 WHERE UserKey = p_UserKey AND GroupKey = p_GroupKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_GROUP_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  CALL galnozo.sbSwapSortOrder('member_group', 'GroupKey', p_UserKey, p_Key1, p_Key2);
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_GROUP_SELECT(p_UserKey INT, p_GroupKey INT)
BEGIN
  SELECT GroupKey, GroupName FROM galnozo.product_group
   WHERE UserKey = p_UserKey AND (IFNULL(p_GroupKey, 0) = 0 OR GroupKey = p_GroupKey)
   ORDER BY SortOrder, GroupKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_GROUP_INSERT(p_UserKey INT, p_GroupKey INT, p_GroupName VARCHAR(50))
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.product_group WHERE UserKey = p_UserKey AND GroupName = p_GroupName AND GroupKey <> IFNULL(p_GroupKey, 0)) THEN
    SELECT -1 AS Result;
  ELSEIF IFNULL(p_GroupKey, 0) = 0 THEN
    INSERT INTO galnozo.product_group (UserKey, GroupName, SortOrder)
      SELECT p_UserKey, p_GroupName, IFNULL(MAX(SortOrder), 0) + 1 FROM galnozo.product_group WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.product_group SET GroupName = p_GroupName WHERE UserKey = p_UserKey AND GroupKey = p_GroupKey;
    SELECT p_GroupKey AS Result;
  END IF;
END //

-- The group's programs stay, without a group.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_GROUP_DELETE(p_UserKey INT, p_GroupKey INT)
BEGIN
  DELETE FROM galnozo.product_group WHERE UserKey = p_UserKey AND GroupKey = p_GroupKey;
  SELECT ROW_COUNT() AS Result;
  UPDATE galnozo.product SET GroupKey = 0 WHERE UserKey = p_UserKey AND GroupKey = p_GroupKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_GROUP_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  CALL galnozo.sbSwapSortOrder('product_group', 'GroupKey', p_UserKey, p_Key1, p_Key2);
  SELECT 1 AS Result;
END //

-- Programs (products): @GroupKey -1 = every group, 0 = those without a group; @UseOnlyTF: only those in use. LimitCount -1 = unlimited visits.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_SELECT(p_UserKey INT, p_GroupKey INT, p_ProductKey INT, p_UseOnlyTF BOOLEAN)
BEGIN
  SELECT ProductKey, ProductName, ProductPrice, LimitMonth, LimitDay, LimitCount, UseTF, GroupKey, ProductColor, ProductDesc,
         LimitCount = -1 AS UnlimitTF
    FROM galnozo.product
   WHERE UserKey = p_UserKey AND (IFNULL(p_GroupKey, -1) = -1 OR GroupKey = p_GroupKey)
     AND (IFNULL(p_ProductKey, 0) = 0 OR ProductKey = p_ProductKey) AND (NOT IFNULL(p_UseOnlyTF, FALSE) OR UseTF)
   ORDER BY SortOrder, ProductKey;
END //

-- PType: 1 a program counted by visits, 0 one of a period only.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_SELECT_COMBO_NEW(p_UserKey INT)
BEGIN
  SELECT ProductKey, ProductName, IF(LimitCount > 0, 1, 0) AS PType, ProductColor AS ComboTextColor
    FROM galnozo.product WHERE UserKey = p_UserKey AND UseTF ORDER BY SortOrder, ProductKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_INSERT(p_UserKey INT, p_ProductKey INT, p_GroupKey INT, p_ProductName VARCHAR(100),
  p_ProductColor INT, p_ProductDesc VARCHAR(500), p_ProductPrice INT, p_LimitMonth INT, p_LimitDay INT, p_LimitCount INT, p_UseTF BOOLEAN)
BEGIN
  IF IFNULL(p_ProductName, '') = '' THEN
    SELECT 0 AS Result;
  ELSEIF IFNULL(p_ProductKey, 0) = 0 THEN
    INSERT INTO galnozo.product (UserKey, GroupKey, ProductName, ProductColor, ProductDesc, ProductPrice, LimitMonth, LimitDay, LimitCount, UseTF, SortOrder)
      SELECT p_UserKey, IFNULL(p_GroupKey, 0), p_ProductName, IFNULL(p_ProductColor, -16777216), IFNULL(p_ProductDesc, ''),
             IFNULL(p_ProductPrice, 0), IFNULL(p_LimitMonth, 0), IFNULL(p_LimitDay, 0), IFNULL(p_LimitCount, -1), IFNULL(p_UseTF, TRUE),
             IFNULL(MAX(SortOrder), 0) + 1
        FROM galnozo.product WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.product SET GroupKey = IFNULL(p_GroupKey, GroupKey), ProductName = p_ProductName,
           ProductColor = IFNULL(p_ProductColor, ProductColor), ProductDesc = IFNULL(p_ProductDesc, ProductDesc),
           ProductPrice = IFNULL(p_ProductPrice, ProductPrice), LimitMonth = IFNULL(p_LimitMonth, LimitMonth),
           LimitDay = IFNULL(p_LimitDay, LimitDay), LimitCount = IFNULL(p_LimitCount, LimitCount), UseTF = IFNULL(p_UseTF, UseTF)
     WHERE UserKey = p_UserKey AND ProductKey = p_ProductKey;
    SELECT COUNT(*) AS Result FROM galnozo.product WHERE UserKey = p_UserKey AND ProductKey = p_ProductKey;
  END IF;
END //

-- A program members hold is not removed but taken out of use; one nobody holds is removed.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_DELETE(p_UserKey INT, p_ProductKey INT)
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.member_program WHERE UserKey = p_UserKey AND ProductKey = p_ProductKey) THEN
    UPDATE galnozo.product SET UseTF = 0 WHERE UserKey = p_UserKey AND ProductKey = p_ProductKey;
  ELSE
    DELETE FROM galnozo.product WHERE UserKey = p_UserKey AND ProductKey = p_ProductKey;
  END IF;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PROGRAM_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  CALL galnozo.sbSwapSortOrder('product', 'ProductKey', p_UserKey, p_Key1, p_Key2);
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_REGREASON_INSERT(p_UserKey INT, p_RegReasonKey INT, p_RegReason VARCHAR(50))
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.reg_reason WHERE UserKey = p_UserKey AND RegReason = p_RegReason AND RegReasonKey <> IFNULL(p_RegReasonKey, 0)) THEN
    SELECT -1 AS Result;
  ELSEIF IFNULL(p_RegReasonKey, 0) = 0 THEN
    INSERT INTO galnozo.reg_reason (UserKey, RegReason, SortOrder)
      SELECT p_UserKey, p_RegReason, IFNULL(MAX(SortOrder), 0) + 1 FROM galnozo.reg_reason WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.reg_reason SET RegReason = p_RegReason WHERE UserKey = p_UserKey AND RegReasonKey = p_RegReasonKey;
    SELECT p_RegReasonKey AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_REGREASON_DELETE(p_UserKey INT, p_RegReasonKey INT)
BEGIN
  DELETE FROM galnozo.reg_reason WHERE UserKey = p_UserKey AND RegReasonKey = p_RegReasonKey;
  SELECT ROW_COUNT() AS Result;
  UPDATE galnozo.member SET RegReasonKey = 0 WHERE UserKey = p_UserKey AND RegReasonKey = p_RegReasonKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_REGREASON_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  CALL galnozo.sbSwapSortOrder('reg_reason', 'RegReasonKey', p_UserKey, p_Key1, p_Key2);
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ADVERCHANNEL_INSERT(p_UserKey INT, p_AdverChannelKey INT, p_AdverChannel VARCHAR(50))
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.adver_channel WHERE UserKey = p_UserKey AND AdverChannel = p_AdverChannel AND AdverChannelKey <> IFNULL(p_AdverChannelKey, 0)) THEN
    SELECT -1 AS Result;
  ELSEIF IFNULL(p_AdverChannelKey, 0) = 0 THEN
    INSERT INTO galnozo.adver_channel (UserKey, AdverChannel, SortOrder)
      SELECT p_UserKey, p_AdverChannel, IFNULL(MAX(SortOrder), 0) + 1 FROM galnozo.adver_channel WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.adver_channel SET AdverChannel = p_AdverChannel WHERE UserKey = p_UserKey AND AdverChannelKey = p_AdverChannelKey;
    SELECT p_AdverChannelKey AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ADVERCHANNEL_DELETE(p_UserKey INT, p_AdverChannelKey INT)
BEGIN
  DELETE FROM galnozo.adver_channel WHERE UserKey = p_UserKey AND AdverChannelKey = p_AdverChannelKey;
  SELECT ROW_COUNT() AS Result;
  UPDATE galnozo.member SET AdverChannelKey = 0 WHERE UserKey = p_UserKey AND AdverChannelKey = p_AdverChannelKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ADVERCHANNEL_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  CALL galnozo.sbSwapSortOrder('adver_channel', 'AdverChannelKey', p_UserKey, p_Key1, p_Key2);
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_DISCOUNT_SELECT(p_UserKey INT, p_DiscountKey INT)
BEGIN
  SELECT DiscountKey, DiscountName, DiscountType, DiscountPrice FROM galnozo.discount
   WHERE UserKey = p_UserKey AND (IFNULL(p_DiscountKey, 0) = 0 OR DiscountKey = p_DiscountKey)
   ORDER BY SortOrder, DiscountKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_DISCOUNT_INSERT(p_UserKey INT, p_DiscountKey INT, p_DiscountName VARCHAR(50),
  p_DiscountType BOOLEAN, p_DiscountPrice INT)
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.discount WHERE UserKey = p_UserKey AND DiscountName = p_DiscountName AND DiscountKey <> IFNULL(p_DiscountKey, 0)) THEN
    SELECT -1 AS Result;
  ELSEIF IFNULL(p_DiscountKey, 0) = 0 THEN
    INSERT INTO galnozo.discount (UserKey, DiscountName, DiscountType, DiscountPrice, SortOrder)
      SELECT p_UserKey, p_DiscountName, IFNULL(p_DiscountType, FALSE), IFNULL(p_DiscountPrice, 0), IFNULL(MAX(SortOrder), 0) + 1
        FROM galnozo.discount WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.discount SET DiscountName = p_DiscountName, DiscountType = IFNULL(p_DiscountType, DiscountType),
           DiscountPrice = IFNULL(p_DiscountPrice, DiscountPrice)
     WHERE UserKey = p_UserKey AND DiscountKey = p_DiscountKey;
    SELECT p_DiscountKey AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_DISCOUNT_DELETE(p_UserKey INT, p_DiscountKey INT)
BEGIN
  DELETE FROM galnozo.discount WHERE UserKey = p_UserKey AND DiscountKey = p_DiscountKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_BANK_SELECT(p_UserKey INT, p_BankKey INT)
BEGIN
  SELECT BankKey, BankName, BankCreditTF, AccountNum, BankOwner, UseTF FROM galnozo.bank_account
   WHERE UserKey = p_UserKey AND (IFNULL(p_BankKey, 0) = 0 OR BankKey = p_BankKey)
   ORDER BY SortOrder, BankKey;
END //

-- Combos of the payment forms: the accounts transfers go to, and the card companies.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_BANK_SELECT_BANK(p_UserKey INT)
BEGIN
  SELECT BankKey, TRIM(CONCAT(BankName, ' ', AccountNum)) AS BankText, BankName FROM galnozo.bank_account
   WHERE UserKey = p_UserKey AND NOT BankCreditTF AND UseTF ORDER BY SortOrder, BankKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_BANK_SELECT_CREDIT(p_UserKey INT)
BEGIN
  SELECT BankKey, BankName FROM galnozo.bank_account
   WHERE UserKey = p_UserKey AND BankCreditTF AND UseTF ORDER BY SortOrder, BankKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_BANK_INSERT(p_UserKey INT, p_BankKey INT, p_BankCreditTF BOOLEAN, p_BankName VARCHAR(50),
  p_AccountNum VARCHAR(50), p_BankOwner VARCHAR(50), p_UseTF BOOLEAN)
BEGIN
  IF IFNULL(p_BankKey, 0) = 0 THEN
    INSERT INTO galnozo.bank_account (UserKey, BankCreditTF, BankName, AccountNum, BankOwner, UseTF, SortOrder)
      SELECT p_UserKey, IFNULL(p_BankCreditTF, FALSE), p_BankName, IFNULL(p_AccountNum, ''), IFNULL(p_BankOwner, ''), IFNULL(p_UseTF, TRUE),
             IFNULL(MAX(SortOrder), 0) + 1
        FROM galnozo.bank_account WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.bank_account SET BankCreditTF = IFNULL(p_BankCreditTF, BankCreditTF), BankName = IFNULL(p_BankName, BankName),
           AccountNum = IFNULL(p_AccountNum, AccountNum), BankOwner = IFNULL(p_BankOwner, BankOwner), UseTF = IFNULL(p_UseTF, UseTF)
     WHERE UserKey = p_UserKey AND BankKey = p_BankKey;
    SELECT p_BankKey AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_BANK_DELETE(p_UserKey INT, p_BankKey INT)
BEGIN
  DELETE FROM galnozo.bank_account WHERE UserKey = p_UserKey AND BankKey = p_BankKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_BANK_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  CALL galnozo.sbSwapSortOrder('bank_account', 'BankKey', p_UserKey, p_Key1, p_Key2);
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MEMOGROUP_SELECT(p_UserKey INT, p_MemoGroupKey INT)
BEGIN
  SELECT MemoGroupKey, MemoGroupName FROM galnozo.memo_group
   WHERE UserKey = p_UserKey AND (IFNULL(p_MemoGroupKey, 0) = 0 OR MemoGroupKey = p_MemoGroupKey)
   ORDER BY SortOrder, MemoGroupKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MEMOGROUP_INSERT(p_UserKey INT, p_MemoGroupKey INT, p_MemoGroupName VARCHAR(50))
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.memo_group WHERE UserKey = p_UserKey AND MemoGroupName = p_MemoGroupName AND MemoGroupKey <> IFNULL(p_MemoGroupKey, 0)) THEN
    SELECT -1 AS Result;
  ELSEIF IFNULL(p_MemoGroupKey, 0) = 0 THEN
    INSERT INTO galnozo.memo_group (UserKey, MemoGroupName, SortOrder)
      SELECT p_UserKey, p_MemoGroupName, IFNULL(MAX(SortOrder), 0) + 1 FROM galnozo.memo_group WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.memo_group SET MemoGroupName = p_MemoGroupName WHERE UserKey = p_UserKey AND MemoGroupKey = p_MemoGroupKey;
    SELECT p_MemoGroupKey AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MEMOGROUP_DELETE(p_UserKey INT, p_MemoGroupKey INT)
BEGIN
  DELETE FROM galnozo.memo_group WHERE UserKey = p_UserKey AND MemoGroupKey = p_MemoGroupKey;
  SELECT ROW_COUNT() AS Result;
  UPDATE galnozo.memo SET MemoGroupKey = 0 WHERE UserKey = p_UserKey AND MemoGroupKey = p_MemoGroupKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MEMOGROUP_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  CALL galnozo.sbSwapSortOrder('memo_group', 'MemoGroupKey', p_UserKey, p_Key1, p_Key2);
  SELECT 1 AS Result;
END //

-- Catalog app backgrounds: -1 the title is taken, -2 there are 20 already.
CREATE OR REPLACE PROCEDURE galnozo.CS_APP_CATALOG_BACKIMG_SELECT(p_UserKey INT, p_BackImgKey INT)
BEGIN
  SELECT BackImgKey, BackImgName, UseTF, BackImgFileName FROM galnozo.catalog_backimg
   WHERE UserKey = p_UserKey AND (IFNULL(p_BackImgKey, 0) = 0 OR BackImgKey = p_BackImgKey)
   ORDER BY SortOrder, BackImgKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_APP_CATALOG_BACKIMG_INSERT(p_UserKey INT, p_BackImgKey INT, p_BackImgName VARCHAR(100),
  p_BackImgFileName VARCHAR(300), p_UseTF BOOLEAN)
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.catalog_backimg WHERE UserKey = p_UserKey AND BackImgName = p_BackImgName AND BackImgKey <> IFNULL(p_BackImgKey, 0)) THEN
    SELECT -1 AS Result;
  ELSEIF IFNULL(p_BackImgKey, 0) = 0 AND (SELECT COUNT(*) FROM galnozo.catalog_backimg WHERE UserKey = p_UserKey) >= 20 THEN
    SELECT -2 AS Result;
  ELSEIF IFNULL(p_BackImgKey, 0) = 0 THEN
    INSERT INTO galnozo.catalog_backimg (UserKey, BackImgName, BackImgFileName, UseTF, SortOrder)
      SELECT p_UserKey, p_BackImgName, IFNULL(p_BackImgFileName, ''), IFNULL(p_UseTF, TRUE), IFNULL(MAX(SortOrder), 0) + 1
        FROM galnozo.catalog_backimg WHERE UserKey = p_UserKey;
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.catalog_backimg SET BackImgName = p_BackImgName, BackImgFileName = IFNULL(p_BackImgFileName, BackImgFileName),
           UseTF = IFNULL(p_UseTF, UseTF)
     WHERE UserKey = p_UserKey AND BackImgKey = p_BackImgKey;
    SELECT p_BackImgKey AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_APP_CATALOG_BACKIMG_DELETE(p_UserKey INT, p_BackImgKey INT)
BEGIN
  DELETE FROM galnozo.catalog_backimg WHERE UserKey = p_UserKey AND BackImgKey = p_BackImgKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_APP_CATALOG_BACKIMG_UPDATE_SWAP(p_UserKey INT, p_Key1 INT, p_Key2 INT)
BEGIN
  CALL galnozo.sbSwapSortOrder('catalog_backimg', 'BackImgKey', p_UserKey, p_Key1, p_Key2);
  SELECT 1 AS Result;
END //

-- The member agreement and privacy policy of the catalog app (DefaultTF: the vendor's standard text).
CREATE OR REPLACE PROCEDURE galnozo.CS_APP_POINT_AGREEMENT_SELECT(p_UserKey INT)
BEGIN
  SELECT AgreementDefaultTF AS DefaultTF, IFNULL(MemberAgreement, '') AS MemberAgreement, IFNULL(MemberPolicy, '') AS MemberPolicy
    FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_APP_POINT_AGREEMENT_INSERT(p_UserKey INT, p_UseDefaultTF BOOLEAN, p_MemberAgreement TEXT, p_MemberPolicy TEXT)
BEGIN
  UPDATE galnozo.tenant_settings SET AgreementDefaultTF = IFNULL(p_UseDefaultTF, TRUE), MemberAgreement = IFNULL(p_MemberAgreement, ''),
         MemberPolicy = IFNULL(p_MemberPolicy, '')
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_APP_ATTEND_CFG_SELECT(p_UserKey INT)
BEGIN
  SELECT AppNoticeText, AppLogo FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_APP_ATTEND_CFG_UPDATE(p_UserKey INT, p_AppNoticeText VARCHAR(2000), p_AppLogo VARCHAR(300))
BEGIN
  UPDATE galnozo.tenant_settings SET AppNoticeText = IFNULL(p_AppNoticeText, AppNoticeText), AppLogo = IFNULL(p_AppLogo, AppLogo)
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

-- Categories of the members' app board (the same for every account).
CREATE OR REPLACE PROCEDURE galnozo.CS_APP_BOARD_CATEGORY_SELECT(p_UserKey INT)
BEGIN
  SELECT 1 AS CategoryKey, '공지사항' AS CategoryName UNION ALL SELECT 2, '이벤트' UNION ALL SELECT 3, '자유게시판';
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ETCINFO_UPDATE(p_UserKey INT, p_Etc1Name VARCHAR(50), p_Etc2Name VARCHAR(50),
  p_CashPerPoint INT, p_CreditPerPoint INT, p_OneMonthCase INT)
BEGIN
  UPDATE galnozo.tenant_settings SET Etc1Name = IFNULL(p_Etc1Name, Etc1Name), Etc2Name = IFNULL(p_Etc2Name, Etc2Name),
         CashPerPoint = IFNULL(p_CashPerPoint, CashPerPoint), CreditPerPoint = IFNULL(p_CreditPerPoint, CreditPerPoint),
         OneMonthCase = IFNULL(p_OneMonthCase, OneMonthCase)
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_CID_UPDATE(p_UserKey INT, p_CidDiv VARCHAR(10), p_CidId VARCHAR(50), p_UnRegSmsSendTF BOOLEAN,
  p_UnRegSmsNumber VARCHAR(20), p_UnRegSmsMessage VARCHAR(2000))
BEGIN
  UPDATE galnozo.tenant_settings SET CidDiv = IFNULL(p_CidDiv, CidDiv), CidId = IFNULL(p_CidId, CidId),
         UnRegSmsSendTF = IFNULL(p_UnRegSmsSendTF, UnRegSmsSendTF), UnRegSmsNumber = IFNULL(p_UnRegSmsNumber, UnRegSmsNumber),
         UnRegSmsMessage = IFNULL(p_UnRegSmsMessage, UnRegSmsMessage)
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_CID_UPDATE_LOGIN(p_UserKey INT, p_CidDiv VARCHAR(10), p_CidId VARCHAR(50), p_CidLoginDate VARCHAR(30))
BEGIN
  UPDATE galnozo.tenant_settings SET CidDiv = IFNULL(p_CidDiv, CidDiv), CidId = IFNULL(p_CidId, CidId),
         CidLoginDate = IFNULL(p_CidLoginDate, DATE_FORMAT(NOW(), '%Y-%m-%d %H:%i:%s'))
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_RECORDON_UPDATE(p_UserKey INT, p_RecordOnPath VARCHAR(260))
BEGIN
  UPDATE galnozo.tenant_settings SET RecordOnPath = IFNULL(p_RecordOnPath, RecordOnPath) WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SHOPINFO_SELECT(p_UserKey INT)
BEGIN
  SELECT ShopName, ShopIntro, ShopTel, ShopTalk, ShopUrl, ShopAddress, ShopLocationHelp, BankName, BankAccount, BankOwner,
         ShopKeyword, ShopImage
    FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_SHOPINFO_UPDATE(p_UserKey INT, p_ShopName VARCHAR(100), p_ShopTalk VARCHAR(100), p_ShopTel VARCHAR(20),
  p_ShopUrl VARCHAR(300), p_ShopAddress VARCHAR(300), p_ShopLocationHelp VARCHAR(500), p_ShopIntro VARCHAR(2000), p_ShopKeyword VARCHAR(300),
  p_ShopImage VARCHAR(300), p_BankName VARCHAR(50), p_BankAccount VARCHAR(50), p_BankOwner VARCHAR(50))
BEGIN
  UPDATE galnozo.tenant_settings SET ShopName = IFNULL(p_ShopName, ShopName), ShopTalk = IFNULL(p_ShopTalk, ShopTalk),
         ShopTel = IFNULL(p_ShopTel, ShopTel), ShopUrl = IFNULL(p_ShopUrl, ShopUrl), ShopAddress = IFNULL(p_ShopAddress, ShopAddress),
         ShopLocationHelp = IFNULL(p_ShopLocationHelp, ShopLocationHelp), ShopIntro = IFNULL(p_ShopIntro, ShopIntro),
         ShopKeyword = IFNULL(p_ShopKeyword, ShopKeyword), ShopImage = IFNULL(p_ShopImage, ShopImage),
         BankName = IFNULL(p_BankName, BankName), BankAccount = IFNULL(p_BankAccount, BankAccount), BankOwner = IFNULL(p_BankOwner, BankOwner)
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

-- Member-list columns: the account's own choice where it made one, else the defaults.
CREATE OR REPLACE PROCEDURE galnozo.CS_VITAMIN_LISTCOLUMN_USERSET_SELECT(p_UserKey INT)
BEGIN
  SELECT c.Idx, c.ColumnName, c.ColumnText, c.ColumnWidth, c.DefaultTF, IFNULL(u.ViewTF, TRUE) AS ViewTF
    FROM galnozo.list_column c LEFT JOIN galnozo.list_column_userset u ON u.Idx = c.Idx AND u.UserKey = p_UserKey
   ORDER BY IFNULL(u.SortOrder, c.Idx), c.Idx;
END //

CREATE OR REPLACE PROCEDURE galnozo.sbListColumnInit(p_UserKey INT)
BEGIN
  INSERT IGNORE INTO galnozo.list_column_userset (UserKey, Idx, ViewTF, SortOrder) SELECT p_UserKey, Idx, TRUE, Idx FROM galnozo.list_column;
END //

-- Shows or hides a column; a default column is always shown.
CREATE OR REPLACE PROCEDURE galnozo.CS_VITAMIN_LISTCOLUMN_USERSET_UPDATE(p_UserKey INT, p_Idx INT)
BEGIN
  CALL galnozo.sbListColumnInit(p_UserKey);
  UPDATE galnozo.list_column_userset u JOIN galnozo.list_column c ON c.Idx = u.Idx SET u.ViewTF = NOT u.ViewTF
   WHERE u.UserKey = p_UserKey AND u.Idx = p_Idx AND NOT c.DefaultTF;
  SELECT ROW_COUNT() AS Result;
END //

-- Moves column @Idx to the place of column @TargetIdx; those between shift by one.
CREATE OR REPLACE PROCEDURE galnozo.CS_VITAMIN_LISTCOLUMN_USERSET_UPDATE_ORDER(p_UserKey INT, p_Idx INT, p_TargetIdx INT)
BEGIN
  DECLARE vFrom, vTo INT;
  CALL galnozo.sbListColumnInit(p_UserKey);
  SELECT SortOrder INTO vFrom FROM galnozo.list_column_userset WHERE UserKey = p_UserKey AND Idx = p_Idx;
  SELECT SortOrder INTO vTo FROM galnozo.list_column_userset WHERE UserKey = p_UserKey AND Idx = p_TargetIdx;
  IF vFrom < vTo THEN
    UPDATE galnozo.list_column_userset SET SortOrder = SortOrder - 1 WHERE UserKey = p_UserKey AND SortOrder > vFrom AND SortOrder <= vTo;
  ELSEIF vFrom > vTo THEN
    UPDATE galnozo.list_column_userset SET SortOrder = SortOrder + 1 WHERE UserKey = p_UserKey AND SortOrder >= vTo AND SortOrder < vFrom;
  END IF;
  UPDATE galnozo.list_column_userset SET SortOrder = vTo WHERE UserKey = p_UserKey AND Idx = p_Idx AND vTo IS NOT NULL;
  SELECT 1 AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_VITAMIN_PAYETC_SELECT(p_UserKey INT)
BEGIN
  SELECT PayEtcKey, PayEtcName FROM galnozo.pay_etc ORDER BY PayEtcKey;
END //

-- ================================================================ statistics (counted from the rows)
-- One row a month of @RegYear (up to this month in the current year): the payments made in it (sum,
-- count), the members registered by its end (MemberAll) and in it (MemberNew).
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MEMBERSTATUS_SELECT(p_UserKey INT, p_RegYear INT)
BEGIN
  SELECT mm.RegMonth, mm.RegDate,
         (SELECT CAST(IFNULL(SUM(y.PayPrice), 0) AS SIGNED) FROM galnozo.member_payment y
           WHERE y.UserKey = p_UserKey AND y.PayDate >= mm.RegDate AND y.PayDate < mm.RegDate + INTERVAL 1 MONTH) AS PaymentPrice,
         (SELECT COUNT(*) FROM galnozo.member_payment y
           WHERE y.UserKey = p_UserKey AND y.PayDate >= mm.RegDate AND y.PayDate < mm.RegDate + INTERVAL 1 MONTH) AS PaymentCount,
         (SELECT COUNT(*) FROM galnozo.member m
           WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF AND m.RegDate < mm.RegDate + INTERVAL 1 MONTH) AS MemberAll,
         (SELECT COUNT(*) FROM galnozo.member m
           WHERE m.UserKey = p_UserKey AND NOT m.DeleteTF AND m.RegDate >= mm.RegDate AND m.RegDate < mm.RegDate + INTERVAL 1 MONTH) AS MemberNew
    FROM (SELECT seq AS RegMonth, MAKEDATE(p_RegYear, 1) + INTERVAL (seq - 1) MONTH AS RegDate FROM seq_1_to_12) mm
   WHERE mm.RegDate <= CURDATE()
   ORDER BY mm.RegMonth;
END //

-- Members registered in each month of @RegYear for one join reason / one inflow channel.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_REGREASON_SELECT_STATUS(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_RegYear INT, p_RegReasonKey INT)
BEGIN
  SELECT MONTH(RegDate) AS RegMonth, COUNT(*) AS RegCount FROM galnozo.member
   WHERE UserKey = p_UserKey AND NOT DeleteTF AND YEAR(RegDate) = p_RegYear AND RegReasonKey = p_RegReasonKey
     AND (IFNULL(p_MemberListTF, TRUE) OR LoginKey = p_LoginUserKey)
   GROUP BY MONTH(RegDate) ORDER BY RegMonth;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ADVERCHANNEL_SELECT_STATUS(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN,
  p_RegYear INT, p_AdverChannelKey INT)
BEGIN
  SELECT MONTH(RegDate) AS RegMonth, COUNT(*) AS RegCount FROM galnozo.member
   WHERE UserKey = p_UserKey AND NOT DeleteTF AND YEAR(RegDate) = p_RegYear AND AdverChannelKey = p_AdverChannelKey
     AND (IFNULL(p_MemberListTF, TRUE) OR LoginKey = p_LoginUserKey)
   GROUP BY MONTH(RegDate) ORDER BY RegMonth;
END //

-- ================================================================ notice / plans / business log / memos
-- The account's own notice on the work screen (one text; LimitDate: shown until then).
CREATE OR REPLACE PROCEDURE galnozo.CS_NOTICE_SELECT(p_UserKey INT)
BEGIN
  SELECT NoticeText, LimitDate, FontSize FROM galnozo.tenant_notice WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_NOTICE_INSERT(p_UserKey INT, p_NoticeText TEXT, p_LimitDate DATETIME, p_FontSize VARCHAR(10))
BEGIN
  INSERT INTO galnozo.tenant_notice (UserKey, NoticeText, LimitDate, FontSize)
    VALUES (p_UserKey, IFNULL(p_NoticeText, ''), p_LimitDate, IFNULL(p_FontSize, ''))
    ON DUPLICATE KEY UPDATE NoticeText = IFNULL(p_NoticeText, ''), LimitDate = p_LimitDate, FontSize = IFNULL(p_FontSize, ''), RegDate = NOW();
  SELECT 1 AS Result;
END //

-- Plans between the dates: the login's own and those shared; @CompleteTF also lists the completed ones.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PLAN_SELECT(p_UserKey INT, p_PlanKey INT, p_LoginKey INT, p_StartDate DATETIME, p_EndDate DATETIME,
  p_CompleteTF BOOLEAN, p_Keyword VARCHAR(100))
BEGIN
  SELECT p.PlanKey, p.PlanDate, p.DayAllTF, p.PlanTitle, IFNULL(p.PlanMemo, '') AS PlanMemo, p.ImportantTF, p.CompleteTF, p.ShareTF,
         p.LoginKey, IFNULL(s.LoginName, a.UserName) AS LoginName
    FROM galnozo.plan p JOIN galnozo.account a ON a.UserKey = p.UserKey
    LEFT JOIN galnozo.staff_login s ON s.LoginKey = p.LoginKey AND p.LoginKey > 0
   WHERE p.UserKey = p_UserKey
     AND (IFNULL(p_PlanKey, 0) = 0 OR p.PlanKey = p_PlanKey)
     AND (IFNULL(p_PlanKey, 0) > 0 OR p_LoginKey IS NULL OR p.LoginKey = p_LoginKey OR p.ShareTF)
     AND (p_StartDate IS NULL OR p.PlanDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR p.PlanDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_PlanKey, 0) > 0 OR p_CompleteTF IS NULL OR p_CompleteTF OR NOT p.CompleteTF)
     AND (IFNULL(p_Keyword, '') = '' OR p.PlanTitle LIKE CONCAT('%', p_Keyword, '%') OR p.PlanMemo LIKE CONCAT('%', p_Keyword, '%'))
   ORDER BY p.PlanDate, p.PlanKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PLAN_INSERT(p_UserKey INT, p_PlanKey INT, p_LoginKey INT, p_PlanDate DATETIME, p_DayAllTF BOOLEAN,
  p_PlanTitle VARCHAR(200), p_PlanMemo TEXT, p_ImportantTF BOOLEAN, p_CompleteTF BOOLEAN, p_ShareTF BOOLEAN)
BEGIN
  IF IFNULL(p_PlanKey, 0) = 0 THEN
    INSERT INTO galnozo.plan (UserKey, LoginKey, PlanDate, DayAllTF, PlanTitle, PlanMemo, ImportantTF, CompleteTF, ShareTF)
      VALUES (p_UserKey, IFNULL(p_LoginKey, 0), IFNULL(p_PlanDate, NOW()), IFNULL(p_DayAllTF, FALSE), IFNULL(p_PlanTitle, ''),
              IFNULL(p_PlanMemo, ''), IFNULL(p_ImportantTF, FALSE), IFNULL(p_CompleteTF, FALSE), IFNULL(p_ShareTF, TRUE));
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.plan SET PlanDate = IFNULL(p_PlanDate, PlanDate), DayAllTF = IFNULL(p_DayAllTF, DayAllTF),
           PlanTitle = IFNULL(p_PlanTitle, PlanTitle), PlanMemo = IFNULL(p_PlanMemo, PlanMemo), ImportantTF = IFNULL(p_ImportantTF, ImportantTF),
           CompleteTF = IFNULL(p_CompleteTF, CompleteTF), ShareTF = IFNULL(p_ShareTF, ShareTF)
     WHERE UserKey = p_UserKey AND PlanKey = p_PlanKey;
    SELECT p_PlanKey AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_PLAN_DELETE(p_UserKey INT, p_PlanKey INT)
BEGIN
  DELETE FROM galnozo.plan WHERE UserKey = p_UserKey AND PlanKey = p_PlanKey;
  SELECT ROW_COUNT() AS Result;
END //

-- Business log. BizLogName is the writer (the owner's or the staff login's name); '' = every writer.
-- An edited log is unread again; an approved one is no longer edited.
CREATE OR REPLACE PROCEDURE galnozo.CS_BIZLOG_SELECT(p_UserKey INT, p_BizLogKey INT, p_ReadLoginKey INT, p_BizLogName VARCHAR(50),
  p_StartDate DATETIME, p_EndDate DATETIME, p_Keyword VARCHAR(100))
BEGIN
  SELECT * FROM (
    SELECT b.BizLogKey, b.BizLogDate, IFNULL(s.LoginName, a.UserName) AS BizLogName, IFNULL(b.BizLogDesc, '') AS BizLogDesc,
           IFNULL(b.BizLogPlan, '') AS BizLogPlan, IFNULL(b.EtcMemo, '') AS EtcMemo, b.LoginKey, b.ReadTF,
           IFNULL(b.ReadDate, b.RegDate) AS ReadDate, b.ConfirmTF, IFNULL(b.ConfirmDate, b.RegDate) AS ConfirmDate
      FROM galnozo.biz_log b JOIN galnozo.account a ON a.UserKey = b.UserKey
      LEFT JOIN galnozo.staff_login s ON s.LoginKey = b.LoginKey AND b.LoginKey > 0
     WHERE b.UserKey = p_UserKey AND (IFNULL(p_BizLogKey, 0) = 0 OR b.BizLogKey = p_BizLogKey)
       AND (p_StartDate IS NULL OR b.BizLogDate >= DATE(p_StartDate))
       AND (p_EndDate IS NULL OR b.BizLogDate < DATE(p_EndDate) + INTERVAL 1 DAY)
       AND (IFNULL(p_Keyword, '') = '' OR b.BizLogDesc LIKE CONCAT('%', p_Keyword, '%') OR b.BizLogPlan LIKE CONCAT('%', p_Keyword, '%')
            OR b.EtcMemo LIKE CONCAT('%', p_Keyword, '%'))
  ) l
   WHERE IFNULL(p_BizLogName, '') = '' OR l.BizLogName = p_BizLogName
   ORDER BY l.BizLogDate DESC, l.BizLogKey DESC;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_BIZLOG_INSERT(p_UserKey INT, p_BizLogKey INT, p_LoginKey INT, p_BizLogDate DATETIME,
  p_BizLogDesc TEXT, p_BizLogPlan TEXT, p_EtcMemo TEXT)
BEGIN
  IF IFNULL(p_BizLogKey, 0) = 0 THEN
    INSERT INTO galnozo.biz_log (UserKey, LoginKey, BizLogDate, BizLogDesc, BizLogPlan, EtcMemo)
      VALUES (p_UserKey, IFNULL(p_LoginKey, 0), IFNULL(p_BizLogDate, NOW()), IFNULL(p_BizLogDesc, ''), IFNULL(p_BizLogPlan, ''), IFNULL(p_EtcMemo, ''));
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.biz_log SET BizLogDate = IFNULL(p_BizLogDate, BizLogDate), BizLogDesc = IFNULL(p_BizLogDesc, BizLogDesc),
           BizLogPlan = IFNULL(p_BizLogPlan, BizLogPlan), EtcMemo = IFNULL(p_EtcMemo, EtcMemo), ReadTF = 0, ReadDate = NULL
     WHERE UserKey = p_UserKey AND BizLogKey = p_BizLogKey AND NOT ConfirmTF;
    SELECT COUNT(*) AS Result FROM galnozo.biz_log WHERE UserKey = p_UserKey AND BizLogKey = p_BizLogKey;
  END IF;
END //

-- @ReadTF 1 marks the log read, @ConfirmTF 1 approved (each once, with its time).
CREATE OR REPLACE PROCEDURE galnozo.CS_BIZLOG_UPDATE_STATUS(p_UserKey INT, p_BizLogKey INT, p_ReadTF INT, p_ConfirmTF INT)
BEGIN
  UPDATE galnozo.biz_log SET ReadDate = IF(IFNULL(p_ReadTF, 0) = 1 AND NOT ReadTF, NOW(), ReadDate),
         ReadTF = ReadTF OR IFNULL(p_ReadTF, 0) = 1,
         ConfirmDate = IF(IFNULL(p_ConfirmTF, 0) = 1 AND NOT ConfirmTF, NOW(), ConfirmDate),
         ConfirmTF = ConfirmTF OR IFNULL(p_ConfirmTF, 0) = 1
   WHERE UserKey = p_UserKey AND BizLogKey = p_BizLogKey;
  SELECT COUNT(*) AS Result FROM galnozo.biz_log WHERE UserKey = p_UserKey AND BizLogKey = p_BizLogKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_BIZLOG_DELETE(p_UserKey INT, p_BizLogKey INT, p_LogKey INT)
BEGIN
  DELETE FROM galnozo.biz_log WHERE UserKey = p_UserKey AND BizLogKey = p_BizLogKey;
  SELECT ROW_COUNT() AS Result;
END //

-- Memos: @MemoGroupKey 0 = every group. ModifyCount counts the edits.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MEMO_SELECT(p_UserKey INT, p_MemoKey INT, p_MemoGroupKey INT, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT m.MemoKey, m.MemoGroupKey, IFNULL(g.MemoGroupName, '') AS MemoGroupName, m.MemoContents, m.ImportantTF, m.RegDate,
         m.ModifyCount, IFNULL(m.ModifyDate, m.RegDate) AS ModifyDate
    FROM galnozo.memo m LEFT JOIN galnozo.memo_group g ON g.MemoGroupKey = m.MemoGroupKey
   WHERE m.UserKey = p_UserKey AND (IFNULL(p_MemoKey, 0) = 0 OR m.MemoKey = p_MemoKey)
     AND (IFNULL(p_MemoGroupKey, 0) = 0 OR m.MemoGroupKey = p_MemoGroupKey)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemoContents LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY m.ImportantTF DESC, m.MemoKey DESC;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MEMO_INSERT(p_UserKey INT, p_MemoKey INT, p_MemoGroupKey INT, p_MemoContents TEXT, p_ImportantTF BOOLEAN)
BEGIN
  IF IFNULL(p_MemoKey, 0) = 0 THEN
    INSERT INTO galnozo.memo (UserKey, MemoGroupKey, MemoContents, ImportantTF)
      VALUES (p_UserKey, IFNULL(p_MemoGroupKey, 0), IFNULL(p_MemoContents, ''), IFNULL(p_ImportantTF, FALSE));
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    UPDATE galnozo.memo SET MemoGroupKey = IFNULL(p_MemoGroupKey, MemoGroupKey), MemoContents = IFNULL(p_MemoContents, MemoContents),
           ImportantTF = IFNULL(p_ImportantTF, ImportantTF), ModifyCount = ModifyCount + 1, ModifyDate = NOW()
     WHERE UserKey = p_UserKey AND MemoKey = p_MemoKey;
    SELECT p_MemoKey AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_MEMO_DELETE(p_UserKey INT, p_MemoKey INT)
BEGIN
  DELETE FROM galnozo.memo WHERE UserKey = p_UserKey AND MemoKey = p_MemoKey;
  SELECT ROW_COUNT() AS Result;
END //

-- ================================================================ customer centre (vendor side)
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_DIV_SELECT(p_ProjectCode VARCHAR(30), p_UseTF INT)
BEGIN
  SELECT d.BoardDivKey, d.BoardDivTitle, d.StatusTF, d.VoteTF, d.BoardNotify,
         (SELECT COUNT(*) FROM CO_CALROFEN.board_article a WHERE a.BoardDivKey = d.BoardDivKey AND NOT a.DeleteTF) AS ArticleCount,
         (SELECT IFNULL(MAX(a.RegDate), '2000-01-01') FROM CO_CALROFEN.board_article a WHERE a.BoardDivKey = d.BoardDivKey AND NOT a.DeleteTF) AS RecentRegDate
    FROM CO_CALROFEN.board_div d
   WHERE d.ProjectCode = p_ProjectCode AND (IFNULL(p_UseTF, -1) = -1 OR d.UseTF = p_UseTF)
   ORDER BY d.BoardDivKey;
END //

-- Articles of one board (0: every board) between the dates, notices first; @MyArticleTF: only the login's own.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_SELECT(p_ProgramCode VARCHAR(30), p_BoardDivKey INT, p_MyArticleTF BOOLEAN,
  p_UserKey INT, p_LoginUserKey INT, p_StartDate DATETIME, p_EndDate DATETIME, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT a.ArticleKey, a.RegDate, a.NoticeTF, NOT a.NoticeTF AS StatusTF, a.ArticleStatus, a.LockTF, a.ArticleTitle,
         a.DocFileName, a.UserNickName, a.ReadCount,
         (SELECT COUNT(*) FROM CO_CALROFEN.board_comment c WHERE c.ArticleKey = a.ArticleKey) AS CommentCount,
         (SELECT COUNT(*) FROM CO_CALROFEN.board_vote v WHERE v.ArticleKey = a.ArticleKey AND v.GoodTF) AS LikeCount,
         a.UserKey, a.LoginUserKey
    FROM CO_CALROFEN.board_article a JOIN CO_CALROFEN.board_div d ON d.BoardDivKey = a.BoardDivKey
   WHERE d.ProjectCode = p_ProgramCode AND NOT a.DeleteTF
     AND (IFNULL(p_BoardDivKey, 0) = 0 OR a.BoardDivKey = p_BoardDivKey)
     AND (NOT IFNULL(p_MyArticleTF, FALSE) OR (a.UserKey = p_UserKey AND a.LoginUserKey = IFNULL(p_LoginUserKey, 0)))
     AND (a.NoticeTF OR p_StartDate IS NULL OR a.RegDate >= DATE(p_StartDate))
     AND (a.NoticeTF OR p_EndDate IS NULL OR a.RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR a.ArticleTitle LIKE CONCAT('%', p_SearchKeyword, '%')
          OR a.ArticleContents LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY a.NoticeTF DESC, a.ArticleKey DESC;
END //

-- A new inquiry or an edit of one's own. -2: the same title and text as one's last post;
-- -3: three inquiries still open; -99: no such article of this login.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_INSERT(p_ArticleKey INT, p_ProjectKey INT, p_BoardDivKey INT, p_ArticleTitle VARCHAR(200),
  p_ArticleContents TEXT, p_DocFileName VARCHAR(300), p_DocFileSize INT, p_UserKey INT, p_LoginUserKey INT, p_UserNickName VARCHAR(50),
  p_UserMobile VARCHAR(20), p_LockTF BOOLEAN)
BEGIN
  IF IFNULL(p_ArticleKey, 0) = 0 THEN
    IF EXISTS (SELECT 1 FROM (SELECT ArticleTitle, ArticleContents FROM CO_CALROFEN.board_article
                               WHERE UserKey = p_UserKey AND LoginUserKey = IFNULL(p_LoginUserKey, 0) AND NOT DeleteTF
                               ORDER BY ArticleKey DESC LIMIT 1) l
                WHERE l.ArticleTitle = p_ArticleTitle AND l.ArticleContents = p_ArticleContents) THEN
      SELECT -2 AS Result;
    ELSEIF (SELECT COUNT(*) FROM CO_CALROFEN.board_article WHERE UserKey = p_UserKey AND NOT DeleteTF AND NOT NoticeTF AND ArticleStatus <> '상담완료') >= 3 THEN
      SELECT -3 AS Result;
    ELSE
      INSERT INTO CO_CALROFEN.board_article (ProjectKey, BoardDivKey, UserKey, LoginUserKey, UserNickName, UserMobile, ArticleTitle,
                                             ArticleContents, DocFileName, DocFileSize, LockTF)
        VALUES (IFNULL(p_ProjectKey, 0), p_BoardDivKey, p_UserKey, IFNULL(p_LoginUserKey, 0), IFNULL(p_UserNickName, ''), IFNULL(p_UserMobile, ''),
                p_ArticleTitle, p_ArticleContents, IFNULL(p_DocFileName, ''), IFNULL(p_DocFileSize, 0), IFNULL(p_LockTF, FALSE));
      SELECT LAST_INSERT_ID() AS Result;
    END IF;
  ELSEIF EXISTS (SELECT 1 FROM CO_CALROFEN.board_article WHERE ArticleKey = p_ArticleKey AND UserKey = p_UserKey
                  AND LoginUserKey = IFNULL(p_LoginUserKey, 0) AND NOT DeleteTF) THEN
    UPDATE CO_CALROFEN.board_article SET BoardDivKey = IFNULL(p_BoardDivKey, BoardDivKey), ArticleTitle = IFNULL(p_ArticleTitle, ArticleTitle),
           ArticleContents = IFNULL(p_ArticleContents, ArticleContents), DocFileName = IFNULL(p_DocFileName, DocFileName),
           DocFileSize = IFNULL(p_DocFileSize, DocFileSize), UserNickName = IFNULL(p_UserNickName, UserNickName),
           UserMobile = IFNULL(p_UserMobile, UserMobile), LockTF = IFNULL(p_LockTF, LockTF)
     WHERE ArticleKey = p_ArticleKey;
    SELECT p_ArticleKey AS Result;
  ELSE
    SELECT -99 AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_SELECT_MODIFY(p_ArticleKey INT)
BEGIN
  SELECT BoardDivKey, ArticleTitle, UserNickName, LockTF, ArticleContents, DocFileName, DocFileSize
    FROM CO_CALROFEN.board_article WHERE ArticleKey = p_ArticleKey AND NOT DeleteTF;
END //

-- Reading counts a read; VoteTF: the reader voted already, LikeTF/GoodTF/BadTF its vote.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_SELECT_READ(p_ArticleKey INT, p_UserKey INT, p_LoginUserKey INT)
BEGIN
  UPDATE CO_CALROFEN.board_article SET ReadCount = ReadCount + 1 WHERE ArticleKey = p_ArticleKey AND NOT DeleteTF;
  SELECT a.UserKey, a.LoginUserKey, a.ArticleTitle, a.UserNickName, a.RegDate, a.DocFileName, a.DocFileSize, a.ArticleContents,
         IFNULL(a.AdminReplyContents, '') AS AdminReplyContents,
         EXISTS (SELECT 1 FROM CO_CALROFEN.board_comment c WHERE c.ArticleKey = a.ArticleKey) AS CommentTF, a.ArticleStatus,
         v.ArticleKey IS NOT NULL AS VoteTF, IFNULL(v.GoodTF, FALSE) AS LikeTF, IFNULL(v.GoodTF, FALSE) AS GoodTF, IFNULL(v.BadTF, FALSE) AS BadTF,
         (SELECT COUNT(*) FROM CO_CALROFEN.board_vote g WHERE g.ArticleKey = a.ArticleKey AND g.GoodTF) AS GoodCount,
         (SELECT COUNT(*) FROM CO_CALROFEN.board_vote b WHERE b.ArticleKey = a.ArticleKey AND b.BadTF) AS BadCount
    FROM CO_CALROFEN.board_article a
    LEFT JOIN CO_CALROFEN.board_vote v ON v.ArticleKey = a.ArticleKey AND v.UserKey = p_UserKey AND v.LoginUserKey = IFNULL(p_LoginUserKey, 0)
   WHERE a.ArticleKey = p_ArticleKey AND NOT a.DeleteTF;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_DELETE(p_ArticleKey INT, p_UserKey INT, p_LoginUserKey INT)
BEGIN
  UPDATE CO_CALROFEN.board_article SET DeleteTF = 1
   WHERE ArticleKey = p_ArticleKey AND UserKey = p_UserKey AND LoginUserKey = IFNULL(p_LoginUserKey, 0) AND NOT DeleteTF;
  SELECT IF(ROW_COUNT() > 0, 1, -1) AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_UPDATE_COMPLETE(p_ArticleKey INT, p_UserKey INT, p_LoginUserKey INT)
BEGIN
  UPDATE CO_CALROFEN.board_article SET ArticleStatus = '상담완료'
   WHERE ArticleKey = p_ArticleKey AND UserKey = p_UserKey AND LoginUserKey = IFNULL(p_LoginUserKey, 0) AND NOT DeleteTF;
  SELECT IF(EXISTS (SELECT 1 FROM CO_CALROFEN.board_article WHERE ArticleKey = p_ArticleKey AND ArticleStatus = '상담완료'), 1, -1) AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_VOTE_INSERT(p_ArticleKey INT, p_GoodTF BOOLEAN, p_BadTF BOOLEAN, p_UserKey INT, p_LoginUserKey INT)
BEGIN
  IF EXISTS (SELECT 1 FROM CO_CALROFEN.board_article WHERE ArticleKey = p_ArticleKey AND NOT DeleteTF) THEN
    INSERT INTO CO_CALROFEN.board_vote (ArticleKey, UserKey, LoginUserKey, GoodTF, BadTF)
      VALUES (p_ArticleKey, p_UserKey, IFNULL(p_LoginUserKey, 0), IFNULL(p_GoodTF, FALSE), IFNULL(p_BadTF, FALSE))
      ON DUPLICATE KEY UPDATE GoodTF = IFNULL(p_GoodTF, FALSE), BadTF = IFNULL(p_BadTF, FALSE);
    SELECT 1 AS Result;
  ELSE
    SELECT -1 AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_COMMENT_SELECT(p_ArticleKey INT)
BEGIN
  SELECT CommentKey, AdminUserKey, UserKey, LoginUserKey, UserNickName, CommentContents, RegDate
    FROM CO_CALROFEN.board_comment WHERE ArticleKey = p_ArticleKey ORDER BY CommentKey;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_COMMENT_INSERT(p_ArticleKey INT, p_CommentContents TEXT, p_UserKey INT,
  p_LoginUserKey INT, p_UserNickName VARCHAR(50))
BEGIN
  IF EXISTS (SELECT 1 FROM CO_CALROFEN.board_article WHERE ArticleKey = p_ArticleKey AND NOT DeleteTF) AND IFNULL(p_CommentContents, '') <> '' THEN
    INSERT INTO CO_CALROFEN.board_comment (ArticleKey, UserKey, LoginUserKey, UserNickName, CommentContents)
      VALUES (p_ArticleKey, p_UserKey, IFNULL(p_LoginUserKey, 0), IFNULL(p_UserNickName, ''), p_CommentContents);
    SELECT LAST_INSERT_ID() AS Result;
  ELSE
    SELECT -1 AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_BOARD_ARTICLE_COMMENT_DELETE(p_ArticleKey INT, p_CommentKey INT, p_UserKey INT, p_LoginUserKey INT)
BEGIN
  DELETE FROM CO_CALROFEN.board_comment
   WHERE ArticleKey = p_ArticleKey AND CommentKey = p_CommentKey AND UserKey = p_UserKey AND LoginUserKey = IFNULL(p_LoginUserKey, 0);
  SELECT IF(ROW_COUNT() > 0, 1, -1) AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_FAQ_CATEGORY_SELECT(p_ProjectCode VARCHAR(30))
BEGIN
  SELECT FaqCategory FROM CO_CALROFEN.faq WHERE ProjectCode = p_ProjectCode GROUP BY FaqCategory ORDER BY MIN(FaqKey);
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_FAQ_SELECT(p_ProjectCode VARCHAR(30), p_FaqCategory VARCHAR(50), p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT FaqKey, FaqCategory, FaqTitle FROM CO_CALROFEN.faq
   WHERE ProjectCode = p_ProjectCode AND (IFNULL(p_FaqCategory, '') IN ('', '0') OR FaqCategory = p_FaqCategory)
     AND (IFNULL(p_SearchKeyword, '') = '' OR FaqTitle LIKE CONCAT('%', p_SearchKeyword, '%') OR FaqContents LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY FaqKey;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_FAQ_SELECT_READ(p_FaqKey INT)
BEGIN
  SELECT FaqCategory, FaqTitle, FaqContents FROM CO_CALROFEN.faq WHERE FaqKey = p_FaqKey;
END //

-- Items of the last three days in each tab.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_CUSTOMER_SELECT_NEWDATA(p_ProjectCode VARCHAR(30))
BEGIN
  SELECT (SELECT COUNT(*) FROM CO_CALROFEN.vendor_notice WHERE ProgramCode = p_ProjectCode AND RegDate >= NOW() - INTERVAL 3 DAY) AS Notice,
         (SELECT COUNT(*) FROM CO_CALROFEN.board_article a JOIN CO_CALROFEN.board_div d ON d.BoardDivKey = a.BoardDivKey
           WHERE d.ProjectCode = p_ProjectCode AND NOT a.DeleteTF AND a.RegDate >= NOW() - INTERVAL 3 DAY) AS Board,
         (SELECT COUNT(*) FROM CO_CALROFEN.faq WHERE ProjectCode = p_ProjectCode AND RegDate >= NOW() - INTERVAL 3 DAY) AS Faq;
END //

-- The photo-upload request to a member is kept as a row (no message leaves this machine).
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_PHOTOREQ_INSERT(p_ProjectKey INT, p_UserKey INT, p_MemberKey INT, p_MemberName VARCHAR(50),
  p_MemberMobile VARCHAR(20), p_LimitDate DATETIME, p_ShopName VARCHAR(100), p_Sender VARCHAR(20), p_MsgType VARCHAR(10))
BEGIN
  IF IFNULL(p_MemberMobile, '') = '' THEN
    SELECT 0 AS Result;
  ELSE
    INSERT INTO CO_CALROFEN.photo_req (ProjectKey, UserKey, MemberKey, MemberName, MemberMobile, LimitDate, ShopName, Sender, MsgType)
      VALUES (IFNULL(p_ProjectKey, 0), p_UserKey, IFNULL(p_MemberKey, 0), IFNULL(p_MemberName, ''), p_MemberMobile, p_LimitDate,
              IFNULL(p_ShopName, ''), IFNULL(p_Sender, ''), IFNULL(p_MsgType, ''));
    SELECT LAST_INSERT_ID() AS Result;
  END IF;
END //

-- ================================================================ card terminal (KSNET)
-- KsCode A1 card approval, B1 card cancel, C1 cash-receipt approval, D1 cash cancel; ResultError '' = approved.
-- An approved cancel also marks the transaction it cancels (@CancelKsCatKey) with its own key.
CREATE OR REPLACE PROCEDURE galnozo.CS_KSCAT_INSERT(p_UserKey INT, p_MemberKey INT, p_KsCode VARCHAR(10), p_KsAmount VARCHAR(20),
  p_KsAmountTaxFree VARCHAR(20), p_KsVat VARCHAR(20), p_KsCatReq TEXT, p_KsCatRes TEXT, p_ResultAuthDateFull VARCHAR(30),
  p_ResultAuthDate VARCHAR(30), p_ResultAuthNum VARCHAR(30), p_ResultVanTR VARCHAR(30), p_ResultError VARCHAR(10),
  p_ResultErrorMsg VARCHAR(200), p_Installment VARCHAR(10), p_Consumer VARCHAR(50), p_Count VARCHAR(12),
  p_ResultCreditComFull VARCHAR(100), p_ResultCreditCom VARCHAR(50), p_ResultCreditNum VARCHAR(50), p_CancelKsCatKey INT, p_PayRemoveTF BOOLEAN)
BEGIN
  INSERT INTO galnozo.kscat_tran (UserKey, MemberKey, KsCode, KsAmount, KsAmountTaxFree, KsVat, KsCatReq, KsCatRes, ResultAuthDateFull,
                                  ResultAuthDate, ResultAuthNum, ResultVanTR, ResultError, ResultErrorMsg, Installment, Consumer, `Count`,
                                  ResultCreditComFull, ResultCreditCom, ResultCreditNum, CancelKsCatKey, PayRemoveTF)
    VALUES (p_UserKey, IFNULL(p_MemberKey, 0), IFNULL(p_KsCode, ''), IFNULL(p_KsAmount, '0'), IFNULL(p_KsAmountTaxFree, '0'), IFNULL(p_KsVat, '0'),
            p_KsCatReq, p_KsCatRes, IFNULL(p_ResultAuthDateFull, ''), IFNULL(p_ResultAuthDate, ''), IFNULL(p_ResultAuthNum, ''),
            IFNULL(p_ResultVanTR, ''), IFNULL(p_ResultError, ''), IFNULL(p_ResultErrorMsg, ''), IFNULL(p_Installment, ''), IFNULL(p_Consumer, ''),
            IFNULL(p_Count, ''), IFNULL(p_ResultCreditComFull, ''), IFNULL(p_ResultCreditCom, ''), IFNULL(p_ResultCreditNum, ''),
            IFNULL(p_CancelKsCatKey, 0), IFNULL(p_PayRemoveTF, FALSE));
  UPDATE galnozo.kscat_tran SET CancelKsCatKey = LAST_INSERT_ID()
   WHERE UserKey = p_UserKey AND KsCatKey = p_CancelKsCatKey AND IFNULL(p_ResultError, '') = '';
  SELECT LAST_INSERT_ID() AS KsCatKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_KSCAT_SELECT(p_UserKey INT, p_KsCatKey INT)
BEGIN
  SELECT KsCatKey, KsCode, `Count`, Installment, Consumer, KsAmount, KsAmountTaxFree, KsVat, ResultAuthDateFull, ResultAuthDate,
         ResultAuthNum, ResultVanTR, ResultCreditComFull, ResultCreditCom, ResultCreditNum
    FROM galnozo.kscat_tran WHERE UserKey = p_UserKey AND KsCatKey = p_KsCatKey;
END //

-- The slip number of the next telegram.
CREATE OR REPLACE PROCEDURE galnozo.CS_KSCAT_SELECT_COUNT(p_UserKey INT)
BEGIN
  SELECT COUNT(*) + 1 AS KsCatCount FROM galnozo.kscat_tran WHERE UserKey = p_UserKey;
END //

-- Approved telegrams so far (thermal paper: one roll per 100).
CREATE OR REPLACE PROCEDURE galnozo.CS_KSCAT_SELECT_COUNT_STATUS(p_UserKey INT)
BEGIN
  SELECT COUNT(*) AS Result FROM galnozo.kscat_tran WHERE UserKey = p_UserKey AND ResultError = '';
END //

-- @ResultDiv 0 all / 1 approved / 2 failed; @KsCodeDiv 0 all, 1 card (2 approval, 3 cancel), 4 cash (5 approval, 6 cancel).
CREATE OR REPLACE PROCEDURE galnozo.CS_KSCAT_SELECT_LIST(p_UserKey INT, p_LoginUserKey INT, p_MemberListTF BOOLEAN, p_ResultDiv INT,
  p_KsCodeDiv INT, p_MemberGroupKey VARCHAR(10), p_StartDate DATETIME, p_EndDate DATETIME, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT k.KsCatKey, k.CancelKsCatKey, IFNULL(m.MemberNo, '') AS MemberNo, IFNULL(m.MemberName, '') AS MemberName, k.MemberKey,
         IFNULL(m.NickName, '') AS NickName, IFNULL(m.Mobile, '') AS Mobile, k.ResultError, k.KsCode, k.KsAmount, k.ResultAuthDate,
         k.ResultAuthNum, k.ResultCreditCom, k.ResultCreditComFull, k.Installment, k.KsVat, k.RegDate, k.ResultErrorMsg, k.Consumer,
         k.KsAmountTaxFree
    FROM galnozo.kscat_tran k LEFT JOIN galnozo.member m ON m.MemberKey = k.MemberKey AND k.MemberKey > 0
   WHERE k.UserKey = p_UserKey AND (IFNULL(p_MemberListTF, TRUE) OR m.LoginKey = p_LoginUserKey)
     AND (IFNULL(p_ResultDiv, 0) = 0 OR (p_ResultDiv = 1 AND k.ResultError = '') OR (p_ResultDiv = 2 AND k.ResultError <> ''))
     AND (IFNULL(p_KsCodeDiv, 0) = 0 OR k.KsCode = ELT(p_KsCodeDiv, NULL, 'A1', 'B1', NULL, 'C1', 'D1')
          OR (p_KsCodeDiv = 1 AND k.KsCode IN ('A1', 'B1')) OR (p_KsCodeDiv = 4 AND k.KsCode IN ('C1', 'D1')))
     AND (IFNULL(p_MemberGroupKey, '0') IN ('', '0') OR m.GroupKey = p_MemberGroupKey)
     AND (p_StartDate IS NULL OR k.RegDate >= DATE(p_StartDate))
     AND (p_EndDate IS NULL OR k.RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR m.MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR m.Mobile LIKE CONCAT('%', p_SearchKeyword, '%')
          OR k.ResultAuthNum = p_SearchKeyword)
   ORDER BY k.KsCatKey DESC;
END //

-- PayPrice answers the list price (paid, sale and unpaid), from which the reprint takes sale and unpaid off.
CREATE OR REPLACE PROCEDURE galnozo.CS_MEMBER_PAYMENT_KSCAT_SELECT(p_UserKey INT, p_KsCatKey INT)
BEGIN
  SELECT PaymentKey, PaymentName, PayPrice + SalePrice + UnPayPrice AS PayPrice, SalePrice, UnPayPrice, PaymentUserName
    FROM galnozo.member_payment WHERE UserKey = p_UserKey AND KsCatKey = p_KsCatKey AND KsCatKey > 0;
END //

-- The terminals of the account (one when the merchant registration is complete), with the model and
-- whether it prints receipts, as 시스템 설정 shows them: the stand-in terminal (stubs/ksnetcomm) prints.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KSCAT_ID_SELECT_COMBO(p_UserKey INT)
BEGIN
  SELECT KsCatId, KsCatId AS KsCatText, 'KSCAT' AS KsCatModel, TRUE AS PrintTF
    FROM galnozo.tenant_settings WHERE UserKey = p_UserKey AND KsCatId <> '';
END //

-- A merchant application: kept as requested (신청); approval is the VAN's and never comes here.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KSCAT_INSERT(p_UserKey INT, p_KsVanDiv INT, p_KsComDiv INT, p_KsComName VARCHAR(50),
  p_KsComTel VARCHAR(20), p_KsComEmail VARCHAR(100), p_KsComMobile VARCHAR(20), p_KsComMobileCom VARCHAR(20))
BEGIN
  UPDATE galnozo.tenant_settings SET KsVanDiv = IFNULL(p_KsVanDiv, 0), KsComDiv = IFNULL(p_KsComDiv, 0), KsComName = IFNULL(p_KsComName, ''),
         KsComTel = IFNULL(p_KsComTel, ''), KsComEmail = IFNULL(p_KsComEmail, ''), KsComMobile = IFNULL(p_KsComMobile, ''),
         KsComMobileCom = IFNULL(p_KsComMobileCom, ''), KsCatStatus = 'REQ', KsCatStatusText = '신청'
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KSCAT_PAPER_INSERT(p_UserKey INT, p_UserName VARCHAR(50), p_UserMobile VARCHAR(20),
  p_UserAddress VARCHAR(300), p_PaperCount INT)
BEGIN
  IF IFNULL(p_PaperCount, 0) <= 0 THEN
    SELECT 0 AS Result;
  ELSE
    INSERT INTO galnozo.kscat_paper_order (UserKey, UserName, UserMobile, UserAddress, PaperCount)
      VALUES (p_UserKey, IFNULL(p_UserName, ''), IFNULL(p_UserMobile, ''), IFNULL(p_UserAddress, ''), p_PaperCount);
    SELECT LAST_INSERT_ID() AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KSCAT_PAPER_SELECT_COUNT_STATUS(p_UserKey INT)
BEGIN
  SELECT CAST(IFNULL(SUM(PaperCount), 0) AS SIGNED) AS PaperCount FROM galnozo.kscat_paper_order WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_KSCAT_UPDATE_VATEMAIL(p_UserKey INT, p_KsVatEmail VARCHAR(100))
BEGIN
  UPDATE galnozo.tenant_settings SET KsVatEmail = IFNULL(p_KsVatEmail, '') WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

-- ================================================================ service billing (nothing here is ever paid)
-- The account's payment requests to the vendor (CO_CALROFEN.pay, made by CS_PAY_INSERT); -1 filters = all.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_PAY_SELECT(p_ProjectKey INT, p_UserKey INT, p_CancelTF INT, p_PayTF INT, p_StartDate DATETIME, p_EndDate DATETIME)
BEGIN
  SELECT PayKey, RegDate, PayDiv, CASE PayDiv WHEN 'SMS' THEN '문자 충전' WHEN 'MEMBER' THEN '회원수 확장' ELSE PayDiv END AS PayDivName,
         -16777216 AS PayTextColor, ReqPrice, UserName, UserMobile, PayTF, FALSE AS RefundTF, PayPrice, 0 AS ServicePrice,
         IFNULL(PayDate, RegDate) AS PayDate, ReqMethod AS PayMethod, FALSE AS TaxTF, FALSE AS CashTF, TaxReqTF, CashReqTF, CancelTF,
         '' AS ReceiptUrl, '' AS Oid, '' AS Tid, PayOption
    FROM CO_CALROFEN.pay
   WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey
     AND (IFNULL(p_CancelTF, -1) = -1 OR CancelTF = p_CancelTF) AND (IFNULL(p_PayTF, -1) = -1 OR PayTF = p_PayTF)
     AND (p_StartDate IS NULL OR RegDate >= DATE(p_StartDate)) AND (p_EndDate IS NULL OR RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
   ORDER BY PayKey DESC;
END //

-- A refund request is stored for the vendor to handle; the balance is not touched here.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_REFUNDREQ_INSERT(p_ProjectKey INT, p_UserKey INT, p_UserName VARCHAR(50), p_SmsPrice INT, p_PayPrice INT,
  p_PayMethod VARCHAR(20), p_PayDate DATETIME, p_PayOid VARCHAR(50), p_PayTid VARCHAR(50), p_DeductPrice INT, p_RefundPrice INT,
  p_RefundMethod VARCHAR(20), p_RefundBankName VARCHAR(50), p_RefundAccountNumber VARCHAR(50), p_RefundBankOwner VARCHAR(50))
BEGIN
  INSERT INTO CO_CALROFEN.refund_req (ProjectKey, UserKey, UserName, SmsPrice, PayPrice, PayMethod, PayDate, PayOid, PayTid, DeductPrice,
                                      RefundPrice, RefundMethod, RefundBankName, RefundAccountNumber, RefundBankOwner)
    VALUES (IFNULL(p_ProjectKey, 0), p_UserKey, IFNULL(p_UserName, ''), IFNULL(p_SmsPrice, 0), IFNULL(p_PayPrice, 0), IFNULL(p_PayMethod, ''),
            p_PayDate, IFNULL(p_PayOid, ''), IFNULL(p_PayTid, ''), IFNULL(p_DeductPrice, 0), IFNULL(p_RefundPrice, 0), IFNULL(p_RefundMethod, ''),
            IFNULL(p_RefundBankName, ''), IFNULL(p_RefundAccountNumber, ''), IFNULL(p_RefundBankOwner, ''));
  SELECT LAST_INSERT_ID() AS Result;
END //

-- The printer purchase through the vendor's shop: never paid here.
CREATE OR REPLACE PROCEDURE CO_SOFTMIX.CS_PAY_SELECT_PAYCHECK(p_ProjectKey INT, p_PayKey INT)
BEGIN
  SELECT 0 AS PayCheck;
END //

CREATE OR REPLACE PROCEDURE CO_PG.CS_MERCHANT_UPDATE_PWD(p_ProjectKey INT, p_UserKey INT, p_CancelPwd VARCHAR(50))
BEGIN
  UPDATE CO_PG.pg_merchant SET CancelPwd = IFNULL(p_CancelPwd, '') WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey;
  SELECT ROW_COUNT() AS Result;
END //

-- InnoPay transactions: the row is made (status ready); only the gateway could approve it, and it never answers here.
CREATE OR REPLACE PROCEDURE CO_PG.CS_TRAN_INSERT(p_ProjectKey INT, p_UserKey INT, p_AppKey INT, p_MemberKey INT, p_MemberNo VARCHAR(20),
  p_MemberName VARCHAR(50), p_NickName VARCHAR(50), p_moid VARCHAR(50), p_goodsName VARCHAR(100), p_goodsAmt INT, p_dutyFreeAmt INT,
  p_buyerName VARCHAR(50), p_buyerPhoneNo VARCHAR(20), p_buyerEmail VARCHAR(100), p_svcPrdtCd VARCHAR(10), p_payExpDate DATETIME,
  p_receiptType INT, p_receiptIdentity VARCHAR(50))
BEGIN
  INSERT INTO CO_PG.pg_tran (ProjectKey, UserKey, AppKey, MemberKey, MemberNo, MemberName, NickName, moid, goodsName, goodsAmt, dutyFreeAmt,
                             buyerName, buyerPhoneNo, buyerEmail, svcPrdtCd, payExpDate, receiptType, receiptIdentity)
    VALUES (IFNULL(p_ProjectKey, 0), p_UserKey, IFNULL(p_AppKey, 0), IFNULL(p_MemberKey, 0), IFNULL(p_MemberNo, ''), IFNULL(p_MemberName, ''),
            IFNULL(p_NickName, ''), IFNULL(p_moid, ''), IFNULL(p_goodsName, ''), IFNULL(p_goodsAmt, 0), IFNULL(p_dutyFreeAmt, 0),
            IFNULL(p_buyerName, ''), IFNULL(p_buyerPhoneNo, ''), IFNULL(p_buyerEmail, ''), IFNULL(p_svcPrdtCd, ''), p_payExpDate,
            IFNULL(p_receiptType, 0), IFNULL(p_receiptIdentity, ''));
  SELECT LAST_INSERT_ID() AS TranKey;
END //

CREATE OR REPLACE PROCEDURE CO_PG.CS_TRAN_UPDATE_URL(p_ProjectKey INT, p_UserKey INT, p_TranKey INT, p_payUrl VARCHAR(300))
BEGIN
  UPDATE CO_PG.pg_tran SET payUrl = IFNULL(p_payUrl, '') WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey AND TranKey = p_TranKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_PG.CS_TRAN_UPDATE_CASHRECEIPT(p_ProjectKey INT, p_UserKey INT, p_TranKey INT, p_tid VARCHAR(50),
  p_authCode VARCHAR(50), p_authDate VARCHAR(30), p_resultCode VARCHAR(10), p_resultMsg VARCHAR(200))
BEGIN
  UPDATE CO_PG.pg_tran SET tid = IFNULL(p_tid, tid), authCode = IFNULL(p_authCode, authCode), authDate = IFNULL(p_authDate, authDate),
         resultCode = IFNULL(p_resultCode, resultCode), resultMsg = IFNULL(p_resultMsg, resultMsg)
   WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey AND TranKey = p_TranKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_PG.CS_TRAN_UPDATE_CANCEL(p_ProjectKey INT, p_UserKey INT, p_TranKey INT)
BEGIN
  UPDATE CO_PG.pg_tran SET status = 'cancel' WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey AND TranKey = p_TranKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE CO_PG.CS_TRAN_SELECT_LIST(p_ProjectKey INT, p_UserKey INT, p_StartDate DATETIME, p_EndDate DATETIME, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT TranKey, CancelTranKey, MemberNo, MemberName, MemberKey, NickName, buyerPhoneNo, goodsName, transSeq, svcPrdtCd,
         IFNULL(payExpDate, RegDate) AS payExpDate, status, approvalAmt, IFNULL(pgAppDate, RegDate) AS pgAppDate, approvalNo, PayMethodName,
         cardName, cardInstall, goodsAmt, RegDate, payUrl
    FROM CO_PG.pg_tran
   WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey
     AND (p_StartDate IS NULL OR RegDate >= DATE(p_StartDate)) AND (p_EndDate IS NULL OR RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR buyerPhoneNo LIKE CONCAT('%', p_SearchKeyword, '%')
          OR goodsName LIKE CONCAT('%', p_SearchKeyword, '%'))
   ORDER BY TranKey DESC;
END //

CREATE OR REPLACE PROCEDURE CO_PG.CS_TRAN_SELECT_SUM_PAYMETHOD(p_ProjectKey INT, p_UserKey INT, p_StartDate DATETIME, p_EndDate DATETIME, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT PayMethodName, COUNT(*) AS TranCount, CAST(SUM(approvalAmt) AS SIGNED) AS TranSum
    FROM CO_PG.pg_tran
   WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey AND PayMethodName <> ''
     AND (p_StartDate IS NULL OR RegDate >= DATE(p_StartDate)) AND (p_EndDate IS NULL OR RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR goodsName LIKE CONCAT('%', p_SearchKeyword, '%'))
   GROUP BY PayMethodName ORDER BY PayMethodName;
END //

CREATE OR REPLACE PROCEDURE CO_PG.CS_TRAN_SELECT_SUM_STATUS(p_ProjectKey INT, p_UserKey INT, p_StartDate DATETIME, p_EndDate DATETIME, p_SearchKeyword VARCHAR(100))
BEGIN
  SELECT svcPrdtCd, status, COUNT(*) AS TranCount, CAST(SUM(IF(approvalAmt > 0, approvalAmt, goodsAmt)) AS SIGNED) AS TranSum
    FROM CO_PG.pg_tran
   WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey
     AND (p_StartDate IS NULL OR RegDate >= DATE(p_StartDate)) AND (p_EndDate IS NULL OR RegDate < DATE(p_EndDate) + INTERVAL 1 DAY)
     AND (IFNULL(p_SearchKeyword, '') = '' OR MemberName LIKE CONCAT('%', p_SearchKeyword, '%') OR goodsName LIKE CONCAT('%', p_SearchKeyword, '%'))
   GROUP BY svcPrdtCd, status ORDER BY svcPrdtCd, status;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COMPANYINFO_SELECT(p_UserKey INT)
BEGIN
  SELECT t.CompanyTF, a.CompanyTitle, t.OwnerName, t.BusinessNum, t.CompanyAddress, t.BusinessType, t.BusinessItem, t.eSeroEmail,
         t.SmsPrice, t.CashNumber, t.CashReceiptUse
    FROM galnozo.tenant_settings t JOIN galnozo.account a ON a.UserKey = t.UserKey WHERE t.UserKey = p_UserKey;
END //

-- A change request waits for the vendor's approval. -1: nothing changed; -2: a request is pending;
-- -3: the business number belongs to another account.
CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COMPANYINFO_UPDATE(p_UserKey INT, p_CompanyTitle VARCHAR(100), p_OwnerName VARCHAR(50),
  p_BusinessNum VARCHAR(20), p_CompanyAddress VARCHAR(300), p_BusinessType VARCHAR(100), p_BusinessItem VARCHAR(100),
  p_eSeroEmail VARCHAR(100), p_CompanyImage VARCHAR(300))
BEGIN
  IF EXISTS (SELECT 1 FROM galnozo.company_req WHERE UserKey = p_UserKey AND NOT ApplyTF) THEN
    SELECT -2 AS Result;
  ELSEIF IFNULL(p_BusinessNum, '') <> '' AND EXISTS (SELECT 1 FROM galnozo.tenant_settings WHERE BusinessNum = p_BusinessNum AND UserKey <> p_UserKey) THEN
    SELECT -3 AS Result;
  ELSEIF EXISTS (SELECT 1 FROM galnozo.tenant_settings t JOIN galnozo.account a ON a.UserKey = t.UserKey
                  WHERE t.UserKey = p_UserKey AND a.CompanyTitle = IFNULL(p_CompanyTitle, '') AND t.OwnerName = IFNULL(p_OwnerName, '')
                    AND t.BusinessNum = IFNULL(p_BusinessNum, '') AND t.CompanyAddress = IFNULL(p_CompanyAddress, '')
                    AND t.BusinessType = IFNULL(p_BusinessType, '') AND t.BusinessItem = IFNULL(p_BusinessItem, '')
                    AND t.eSeroEmail = IFNULL(p_eSeroEmail, '') AND t.CompanyImage = IFNULL(p_CompanyImage, '')) THEN
    SELECT -1 AS Result;
  ELSE
    INSERT INTO galnozo.company_req (UserKey, CompanyTitle, OwnerName, BusinessNum, CompanyAddress, BusinessType, BusinessItem, eSeroEmail, CompanyImage)
      VALUES (p_UserKey, IFNULL(p_CompanyTitle, ''), IFNULL(p_OwnerName, ''), IFNULL(p_BusinessNum, ''), IFNULL(p_CompanyAddress, ''),
              IFNULL(p_BusinessType, ''), IFNULL(p_BusinessItem, ''), IFNULL(p_eSeroEmail, ''), IFNULL(p_CompanyImage, ''));
    SELECT LAST_INSERT_ID() AS Result;
  END IF;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_COMPANYINFO_REQUEST(p_UserKey INT, p_CompanyKey INT, p_UploadOkTF BOOLEAN)
BEGIN
  UPDATE galnozo.company_req SET UploadOkTF = IFNULL(p_UploadOkTF, FALSE) WHERE UserKey = p_UserKey AND CompanyKey = p_CompanyKey;
  SELECT ROW_COUNT() AS Result;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ERECEIPT_SELECT(p_UserKey INT)
BEGIN
  SELECT eReceiptGreeting, eReceiptMent, eReceiptViewMemberTF, eReceiptViewServiceTF, eReceiptViewPointTF
    FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE galnozo.CS_USER_ERECEIPT_UPDATE(p_UserKey INT, p_eReceiptGreeting VARCHAR(500), p_eReceiptMent VARCHAR(500),
  p_eReceiptViewMemberTF BOOLEAN, p_eReceiptViewServiceTF BOOLEAN, p_eReceiptViewPointTF BOOLEAN)
BEGIN
  UPDATE galnozo.tenant_settings SET eReceiptGreeting = IFNULL(p_eReceiptGreeting, eReceiptGreeting), eReceiptMent = IFNULL(p_eReceiptMent, eReceiptMent),
         eReceiptViewMemberTF = IFNULL(p_eReceiptViewMemberTF, eReceiptViewMemberTF),
         eReceiptViewServiceTF = IFNULL(p_eReceiptViewServiceTF, eReceiptViewServiceTF),
         eReceiptViewPointTF = IFNULL(p_eReceiptViewPointTF, eReceiptViewPointTF)
   WHERE UserKey = p_UserKey;
  SELECT COUNT(*) AS Result FROM galnozo.tenant_settings WHERE UserKey = p_UserKey;
END //

-- ================================================================ server / infrastructure (vendor side)
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_HOLIDAY_SELECT(p_RegYear INT)
BEGIN
  SELECT HolidayDate, HolidayName, TextColor FROM CO_CALROFEN.holiday WHERE YEAR(HolidayDate) = p_RegYear ORDER BY HolidayDate;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_PROJECT_SELECT(p_ProjectKey INT)
BEGIN
  SELECT LastVersion FROM CO_CALROFEN.project WHERE ProjectKey = p_ProjectKey;
END //

-- A sign-up from an address: -1 when three were made from it in the last 24 hours, else it is logged.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_PROJECT_REGLOG_SELECT(p_ProjectKey INT, p_RegUserIp VARCHAR(64))
BEGIN
  IF (SELECT COUNT(*) FROM CO_CALROFEN.project_reglog WHERE ProjectKey = p_ProjectKey AND RegUserIp = p_RegUserIp
        AND RegDate >= NOW() - INTERVAL 1 DAY) >= 3 THEN
    SELECT -1 AS RegCount;
  ELSE
    INSERT INTO CO_CALROFEN.project_reglog (ProjectKey, RegUserIp) VALUES (p_ProjectKey, IFNULL(p_RegUserIp, ''));
    SELECT COUNT(*) AS RegCount FROM CO_CALROFEN.project_reglog WHERE ProjectKey = p_ProjectKey AND RegUserIp = p_RegUserIp
       AND RegDate >= NOW() - INTERVAL 1 DAY;
  END IF;
END //

-- The code already stored for the address ('' when it is new; then it is stored).
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_SHORTURL_INSERT(p_ShortCode VARCHAR(50), p_SiteDiv VARCHAR(20), p_FullUrl VARCHAR(1000))
BEGIN
  DECLARE vCode VARCHAR(50) DEFAULT '';
  SELECT IFNULL(MIN(ShortCode), '') INTO vCode FROM CO_CALROFEN.short_url WHERE FullUrl = p_FullUrl;
  IF vCode = '' THEN
    INSERT IGNORE INTO CO_CALROFEN.short_url (ShortCode, SiteDiv, FullUrl) VALUES (p_ShortCode, IFNULL(p_SiteDiv, ''), p_FullUrl);
  END IF;
  SELECT vCode AS ShortCode;
END //

CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_RENT_SELECT_INFO(p_ProjectKey INT, p_UserKey INT)
BEGIN
  SELECT RentStatusName FROM CO_CALROFEN.rent WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE CO_GIFT.CS_MONEY_SELECT(p_ProjectKey INT, p_UserKey INT)
BEGIN
  SELECT IFNULL(SUM(Money), 0) AS Money FROM CO_GIFT.gift_money WHERE ProjectKey = p_ProjectKey AND UserKey = p_UserKey;
END //

CREATE OR REPLACE PROCEDURE PJ_PublicServiceDB.USP_BRINETEC_INFO_SELECT()
BEGIN
  SELECT Num AS BrinetecNum, Company AS BrinetecCompany, Owner AS BrinetecOwner, Dojang AS BrinetecDojang, Address AS BrinetecAddress,
         `Type` AS BrinetecType, Item AS BrinetecItem, Email AS BrinetecEmail
    FROM PJ_PublicServiceDB.vendor_company WHERE VendorDiv = 'BRINETEC';
END //

CREATE OR REPLACE PROCEDURE PJ_PublicServiceDB.USP_CISO_INFO_SELECT()
BEGIN
  SELECT Num AS CisoNum, Company AS CisoCompany, Owner AS CisoOwner, Dojang AS CisoDojang, Address AS CisoAddress,
         `Type` AS CisoType, Item AS CisoItem, Email AS CisoEmail
    FROM PJ_PublicServiceDB.vendor_company WHERE VendorDiv = 'CISO';
END //

CREATE OR REPLACE PROCEDURE PJ_VitaminCrm.CS_USER_BAROERP_LOG_INSERT(p_UserKey INT, p_TranCode VARCHAR(50), p_TranMessage TEXT)
BEGIN
  INSERT INTO PJ_VitaminCrm.baroerp_log (UserKey, TranCode, TranMessage) VALUES (IFNULL(p_UserKey, 0), IFNULL(p_TranCode, ''), p_TranMessage);
  SELECT LAST_INSERT_ID() AS Result;
END //

DELIMITER ;
