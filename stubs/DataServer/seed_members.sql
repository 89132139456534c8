-- Seed for the member procedures (loaded by start.sh after seed.sql; INSERT IGNORE with fixed keys).
-- Account 102 (login limitfit / fit1234, 한도 피트니스) is on a paid member limit of 1 and already holds
-- one member, so registering another is refused (CS_MEMBER_INSERT answers -2).

INSERT IGNORE INTO galnozo.account (UserKey, UserEmailId, UserPwd, UserName, UserMobile, CompanyTitle, NameAuthTF, MemberLimit) VALUES
  (102, 'limitfit', '8cbc330a6058c05244e282d035b0a4ea', '정한도', '01012340002', '한도 피트니스', 1, 1);
INSERT IGNORE INTO galnozo.tenant_settings (UserKey, Etc1Name, Etc2Name) VALUES (102, '기타1', '기타2');
INSERT IGNORE INTO galnozo.member (MemberKey, UserKey, MemberNo, MemberName, Gender, Mobile) VALUES
  (100, 102, '1', '한회원', 1, '01055550100');
