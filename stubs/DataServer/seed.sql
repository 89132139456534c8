-- Seed of the stand-in (loaded by start.sh; INSERT IGNORE with fixed keys, so a second load changes nothing).
-- Owner login: fitowner / fit1234 (gym account 100). Restricted account: blocked / fit1234 (101).
-- The demo account the login form's guest button uses: galnozo / 123456 (UserKey 2, the code's test mode).
-- Passwords are stored as the client sends them: MD5 hex of "ho" + password + "use".

INSERT IGNORE INTO galnozo.account (UserKey, UserEmailId, UserPwd, UserName, UserMobile, UserTel, UserEmail, CompanyTitle, NameAuthTF, SmsMoney, SenderLimit, BlockTF) VALUES
  (2, 'galnozo', 'a4d6e548dcd3b0e6225a7dd60943bd99', '체험', '01000000000', '', '', '체험 피트니스', 1, 0, 1, 0),
  (100, 'fitowner', '8cbc330a6058c05244e282d035b0a4ea', '김대표', '01012340000', '0212340000', 'owner@gym.test', '튼튼 피트니스', 1, 10000, 3, 0),
  (101, 'blocked', '8cbc330a6058c05244e282d035b0a4ea', '이정지', '01012340001', '', '', '정지 피트니스', 0, 0, 1, 1);

INSERT IGNORE INTO galnozo.tenant_settings (UserKey, Etc1Name, Etc2Name) VALUES (2, '기타1', '기타2'), (100, '기타1', '기타2'), (101, '', '');

INSERT IGNORE INTO galnozo.member_group (GroupKey, UserKey, GroupName, GroupBackColor, SortOrder) VALUES
  (1, 100, '일반', -1, 1), (2, 100, 'VIP', -3342337, 2);
INSERT IGNORE INTO galnozo.reg_reason (RegReasonKey, UserKey, RegReason, SortOrder) VALUES (1, 100, '지인 소개', 1), (2, 100, '간판', 2);
INSERT IGNORE INTO galnozo.adver_channel (AdverChannelKey, UserKey, AdverChannel, SortOrder) VALUES (1, 100, '전단지', 1), (2, 100, '인터넷', 2);
INSERT IGNORE INTO galnozo.sender_number (SenderKey, UserKey, SenderName, SenderNumber, ValidStatus, LimitDate) VALUES
  (1, 100, '대표번호', '0212340000', 'COM', '2099-12-31');

INSERT IGNORE INTO galnozo.sms_type (SmsType, SmsTypeName, DefaultMessage) VALUES
  (1, '신규회원', '[#CompanyTitle#] #MemberName#님 가입을 환영합니다.'),
  (2, '회원권 추가', '[#CompanyTitle#] #MemberName#님 회원권이 등록되었습니다.'),
  (3, '회원권 탈퇴', '[#CompanyTitle#] #MemberName#님 회원권이 만료되었습니다.'),
  (4, '결제내역 추가', '[#CompanyTitle#] 결제가 완료되었습니다.'),
  (5, '결석(3)', '[#CompanyTitle#] 3일째 뵙지 못했네요.'),
  (11, '출근', '[#CompanyTitle#] #MemberName#님 입장하였습니다.'),
  (12, '퇴근', '[#CompanyTitle#] #MemberName#님 퇴장하였습니다.'),
  (16, '회원생일', '[#CompanyTitle#] #MemberName#님 생일을 축하합니다.');

INSERT IGNORE INTO galnozo.product (ProductKey, UserKey, ProductName, ProductPrice, LimitMonth, SortOrder) VALUES
  (1, 100, '헬스 1개월', 70000, 1, 1), (2, 100, '헬스 3개월', 180000, 3, 2);
INSERT IGNORE INTO galnozo.member (MemberKey, UserKey, MemberNo, MemberName, Gender, Mobile, BirthYear, BirthMonth, BirthDay, GroupKey, UserName, RegReasonKey, AdverChannelKey, RegDate) VALUES
  (1, 100, '1', '박회원', 1, '01055550001', 1990, MONTH(CURDATE()), 15, 1, '김대표', 1, 1, CURDATE() - INTERVAL 60 DAY),
  (2, 100, '2', '최회원', 0, '01055550002', 1985, 3, 2, 2, '김대표', 2, 2, CURDATE() - INTERVAL 10 DAY);
INSERT IGNORE INTO galnozo.member_program (ProgramKey, UserKey, MemberKey, ProductKey, StartDate, EndDate) VALUES
  (1, 100, 1, 2, CURDATE() - INTERVAL 60 DAY, CURDATE() + INTERVAL 30 DAY),
  (2, 100, 2, 1, CURDATE() - INTERVAL 10 DAY, CURDATE() + INTERVAL 20 DAY);
INSERT IGNORE INTO galnozo.member_payment (PaymentKey, UserKey, MemberKey, MemberProgramKey, PaymentName, SalePrice, PayPrice, PayMethod, PayDate) VALUES
  (1, 100, 1, 1, '헬스 3개월', 180000, 180000, '카드', CURDATE() - INTERVAL 60 DAY),
  (2, 100, 2, 2, '헬스 1개월', 70000, 70000, '현금', CURDATE() - INTERVAL 10 DAY);
INSERT IGNORE INTO galnozo.member_point (PointKey, UserKey, MemberKey, MemberPoint) VALUES (1, 100, 1, 1800);

INSERT IGNORE INTO CO_CALROFEN.ftp (ProjectKey, FtpDiv, FtpHost, FtpId, FtpPwd, FtpPort, FtpDirBase) VALUES
  (31, 'default', '127.0.0.1', 'dsftp', 'dsftp', 2121, '/'),
  (31, 'fax', '127.0.0.1', 'dsftp', 'dsftp', 2121, '/fax/');
-- The push stand-in takes any key: these only name this machine's account.
INSERT IGNORE INTO CO_CALROFEN.fcm (ProjectKey, FcmApiKey, FcmSenderId) VALUES (31, 'local-fcm-key', 'local-sender');
INSERT IGNORE INTO CO_CALROFEN.vendor_notice (NoticeKey, ProgramCode, NoticeTitle, NoticeContents) VALUES
  (1, 'GalnoZo', '로컬 시험 서버 안내', '이 서버는 로컬 시험용 데이터 서버입니다.');
