-- Messaging seed, loaded by start.sh after seed.sql: message prices, Kakao notification kinds, the common
-- templates the code sends by code, a few spam/phishing keywords and Kakao categories (INSERT IGNORE with
-- fixed keys: a second load changes nothing), and the messaging test accounts (reset on each load).
-- The seeded sender number of account 100 (seed.sql) has its documents checked.

INSERT IGNORE INTO galnozo.msg_price (PriceKey, sms, lms, mms, talk, talkF, fax) VALUES (1, 20, 50, 200, 15, 20, 100);

UPDATE galnozo.sender_number SET ValidCheckTF = 1, AuthMethod = 'ARS' WHERE SenderKey = 1 AND ValidStatus = 'COM' AND AuthMethod = '';

INSERT IGNORE INTO galnozo.talk_type (TalkType, TalkTypeName, DefaultMessage) VALUES
  (1, '신규회원', '#{회원명}님 가입을 환영합니다.'),
  (2, '회원권 추가', '#{회원명}님 회원권이 등록되었습니다.'),
  (11, '출근', '#{회원명}님 입장하였습니다.');

-- Common (UserKey 0), approved: C009A is the member authentication the code sends (frmMemberAuth).
INSERT IGNORE INTO galnozo.talk_template (TempKey, UserKey, TempCode, TempName, TempStatus, TempMessage, SortOrder) VALUES
  (1, 0, 'C009A', '회원 인증', 'COM', '[#{업체명}] #{회원명}님 인증번호는 [#{인증번호}] 입니다.', 1),
  (2, 0, 'C010', '회원권 만료 안내', 'COM', '[#{업체명}] #{회원명}님 회원권이 #{만료일}에 만료됩니다.', 2);

INSERT IGNORE INTO CO_CALROFEN.spam_keyword (Word, Kind) VALUES
  ('검찰청', 'SPAM'), ('안전계좌', 'SPAM'), ('대출', 'COMBI'), ('저금리', 'COMBI'), ('급등주', 'STOCK'), ('리딩방', 'STOCK');

-- A Kakao channel the vendor and the agency already know (active), so registering "tuntunfit" in the
-- message settings goes through without the public-page check (an https page the stand-in cannot serve).
INSERT IGNORE INTO CO_CALROFEN.kakao_channel (ChannelId, SenderKey) VALUES ('tuntunfit', 'a1b2c3d4e5f60718293a4b5c6d7e8f90');
INSERT IGNORE INTO CO_SMS.kakao_sender (channelId, phoneNumber, categoryCode, senderKey, status) VALUES
  ('@tuntunfit', '01012340000', '01600010', 'a1b2c3d4e5f60718293a4b5c6d7e8f90', 'A');
INSERT IGNORE INTO CO_SMS.kakao_category (code, name) VALUES ('01600010', '스포츠/레저'), ('01600020', '건강/의료');

-- Messaging test accounts (tests/SmsJobTests.vb), reset on each load so every run starts the same:
-- smsfit / fit1234 (140) with 1,000원, a valid sender number and two members; smslow / fit1234 (141)
-- with 30원, which covers an SMS (20원) but not an LMS (50원); smsspam / fit1234 (142) for the phishing count.
INSERT IGNORE INTO galnozo.account (UserKey, UserEmailId, UserPwd, UserName, UserMobile, CompanyTitle, NameAuthTF, SenderLimit) VALUES
  (140, 'smsfit', '8cbc330a6058c05244e282d035b0a4ea', '정문자', '01014000000', '문자 시험 피트니스', 1, 3),
  (141, 'smslow', '8cbc330a6058c05244e282d035b0a4ea', '정잔액', '01014100000', '잔액 시험 피트니스', 1, 1),
  (142, 'smsspam', '8cbc330a6058c05244e282d035b0a4ea', '정스팸', '01014200000', '스팸 시험 피트니스', 1, 1);
UPDATE galnozo.account SET SmsMoney = IF(UserKey = 141, 30, 1000), SpamBlockTF = 0, FishingMsgCount = 0 WHERE UserKey IN (140, 141, 142);
INSERT IGNORE INTO galnozo.tenant_settings (UserKey) VALUES (140), (141), (142);
INSERT IGNORE INTO galnozo.sender_number (SenderKey, UserKey, SenderName, SenderNumber, AuthMethod, ValidCheckTF, ValidStatus, LimitDate) VALUES
  (140, 140, '대표번호', '0214000000', 'ARS', 1, 'COM', '2099-12-31'),
  (141, 141, '대표번호', '0214100000', 'ARS', 1, 'COM', '2099-12-31'),
  (142, 142, '대표번호', '0214200000', 'ARS', 1, 'COM', '2099-12-31');
INSERT IGNORE INTO galnozo.member (MemberKey, UserKey, MemberNo, MemberName, Gender, Mobile, UserName) VALUES
  (1401, 140, '1', '김문자', 1, '01014001401', '정문자'),
  (1402, 140, '2', '이문자', 0, '01014001402', '정문자');
DELETE FROM CO_SMS.sms_tran WHERE UserKey IN (140, 141, 142);
DELETE FROM CO_SMS.talk_tran WHERE UserKey IN (140, 141, 142);
DELETE FROM CO_CALROFEN.pay WHERE UserKey IN (140, 141, 142);
