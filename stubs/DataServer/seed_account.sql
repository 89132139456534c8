-- Seed of the account, lookup, customer-centre and vendor rows (loaded by start.sh after seed.sql; fixed keys
-- with INSERT IGNORE, so a second load adds nothing).
-- Gym account 150 (login statfit / fit1234, tests/AccountJobTests.vb): three members and three payments in
-- March and April 2025, the fixed month the statistics are checked on (with that month's weather, which the
-- settlement list is laid out by); its inquiries are closed again on each load. Gym account 151 (login
-- pwdfit / fit1234) gets that password back on each load, for the password-change job.

INSERT IGNORE INTO galnozo.user_div (UserDivKey, UserDivName) VALUES
  (1, '헬스/피트니스'), (2, '필라테스/요가'), (3, '골프'), (4, '수영'), (5, '태권도/무술'), (6, '댄스'), (9, '기타');
-- Member-limit steps one can buy (the stand-in's own prices).
INSERT IGNORE INTO galnozo.member_limit_price (LimitIdx, ReleaseLimit, PayPrice) VALUES
  (1, 100, 11000), (2, 300, 22000), (3, 500, 33000), (4, 1000, 55000);
INSERT IGNORE INTO galnozo.pay_etc (PayEtcKey, PayEtcName) VALUES (1, '지역화폐'), (2, '상품권'), (3, '포인트');
-- The member list's columns (ucMemberInfo: ColumnName is the column's Tag); name and mobile always show.
INSERT IGNORE INTO galnozo.list_column (Idx, ColumnName, ColumnText, ColumnWidth, DefaultTF) VALUES
  (1, 'chMemberNo', '회원번호', 80, 0), (2, 'chMemberName', '이름', 80, 1), (3, 'chNickName', '별명', 100, 0),
  (4, 'chMemberStatus', '상태', 60, 0), (5, 'chMemberGroup', '그룹', 100, 0), (6, 'chGender', '성별', 50, 0),
  (7, 'chAgeRange', '연령', 50, 0), (8, 'chMobile', '휴대폰', 100, 1), (9, 'chTelNum', '전화', 100, 0),
  (10, 'chMemberAddr', '주소', 150, 0), (11, 'chEtcInfo1', '기타정보1', 100, 0), (12, 'chEtcInfo2', '기타정보2', 100, 0),
  (13, 'chCompanyTitle', '회사', 100, 0), (14, 'chJobPart', '부서', 80, 0), (15, 'chJobPosition', '직급', 80, 0),
  (16, 'chProductName', '프로그램', 100, 0), (17, 'chPayDate', '만기일자', 100, 0), (18, 'chRemainCount', '남은횟수', 80, 0),
  (19, 'chAttend', '출입', 80, 0), (20, 'chPoint', '포인트', 80, 0), (21, 'chCarNumber', '차량', 100, 0), (22, 'chRegDate', '등록일자', 100, 0);

INSERT IGNORE INTO galnozo.product_group (GroupKey, UserKey, GroupName, SortOrder) VALUES (1, 100, '헬스', 1), (2, 100, 'PT', 2);
INSERT IGNORE INTO galnozo.bank_account (BankKey, UserKey, BankCreditTF, BankName, AccountNum, BankOwner, SortOrder) VALUES
  (1, 100, 0, '국민은행', '123-45-678901', '김대표', 1), (2, 100, 1, '신한카드', '', '', 2);
INSERT IGNORE INTO galnozo.discount (DiscountKey, UserKey, DiscountName, DiscountType, DiscountPrice, SortOrder) VALUES
  (1, 100, '가족 할인', 1, 10, 1);
INSERT IGNORE INTO galnozo.memo_group (MemoGroupKey, UserKey, MemoGroupName, SortOrder) VALUES (1, 100, '업무', 1);
INSERT IGNORE INTO galnozo.tenant_notice (UserKey, NoticeText, LimitDate, FontSize) VALUES (100, '이번 주 금요일은 정기 점검일입니다.', '2099-12-31', '10');

-- The statistics account.
INSERT IGNORE INTO galnozo.account (UserKey, UserEmailId, UserPwd, UserName, UserMobile, CompanyTitle, NameAuthTF, MemberLimit) VALUES
  (150, 'statfit', '8cbc330a6058c05244e282d035b0a4ea', '정통계', '01015000000', '통계 피트니스', 1, -1);
INSERT IGNORE INTO galnozo.account (UserKey, UserEmailId, UserPwd, UserName, UserMobile, CompanyTitle, NameAuthTF) VALUES
  (151, 'pwdfit', '8cbc330a6058c05244e282d035b0a4ea', '변비번', '01015100000', '비번 피트니스', 1);
UPDATE galnozo.account SET UserPwd = '8cbc330a6058c05244e282d035b0a4ea' WHERE UserKey = 151;
INSERT IGNORE INTO galnozo.tenant_settings (UserKey, Etc1Name, Etc2Name) VALUES (150, '기타1', '기타2'), (151, '기타1', '기타2');
-- A seeded account marked name-verified carries its verified name (CS_USER_NAMEAUTH_SELECT, the my-page name).
UPDATE galnozo.account SET RealName = UserName WHERE NameAuthTF AND RealName = '';
-- The owner account's business kind and region, as its sign-up (step 2) would have set them; my page requires them.
UPDATE galnozo.account SET UserDivKey = 1, UserAddrIdx = 1 WHERE UserKey = 100 AND UserAddrIdx = 0;
INSERT IGNORE INTO galnozo.product (ProductKey, UserKey, ProductName, ProductPrice, LimitMonth, SortOrder) VALUES
  (1501, 150, '헬스 1개월', 70000, 1, 1);
INSERT IGNORE INTO galnozo.reg_reason (RegReasonKey, UserKey, RegReason, SortOrder) VALUES (1501, 150, '다이어트', 1);
INSERT IGNORE INTO galnozo.adver_channel (AdverChannelKey, UserKey, AdverChannel, SortOrder) VALUES (1501, 150, '간판', 1);
INSERT IGNORE INTO galnozo.member (MemberKey, UserKey, MemberNo, MemberName, Gender, Mobile, RegReasonKey, AdverChannelKey, RegDate) VALUES
  (1501, 150, '1', '가통계', 1, '01015000001', 1501, 1501, '2025-03-05 10:00:00'),
  (1502, 150, '2', '나통계', 0, '01015000002', 1501, 0, '2025-03-20 18:30:00'),
  (1503, 150, '3', '다통계', 1, '01015000003', 0, 1501, '2025-04-02 09:00:00');
INSERT IGNORE INTO galnozo.member_program (ProgramKey, UserKey, MemberKey, ProductKey, StartDate, EndDate) VALUES
  (1501, 150, 1501, 1501, '2025-03-05', '2025-04-04'), (1502, 150, 1502, 1501, '2025-03-20', '2025-04-19'),
  (1503, 150, 1503, 1501, '2025-04-02', '2025-05-01');
INSERT IGNORE INTO galnozo.member_payment (PaymentKey, UserKey, MemberKey, MemberProgramKey, PaymentName, SalePrice, PayPrice, PayMethod, PayDate) VALUES
  (1501, 150, 1501, 1501, '헬스 1개월', 70000, 100000, '카드', '2025-03-05 10:10:00'),
  (1502, 150, 1502, 1502, '헬스 1개월', 70000, 50000, '현금', '2025-03-20 18:40:00'),
  (1503, 150, 1503, 1503, '헬스 1개월', 70000, 70000, '카드', '2025-04-02 09:10:00');

INSERT IGNORE INTO CO_CALROFEN.weather (RegDate, WeatherText) SELECT '2025-03-01' + INTERVAL (seq - 1) DAY, '맑음' FROM CO_CALROFEN.seq_1_to_31;
UPDATE CO_CALROFEN.board_article SET ArticleStatus = '상담완료' WHERE UserKey = 150;

-- The vendor's side: the customer centre's boards and FAQ, holidays, its companies.
INSERT IGNORE INTO CO_CALROFEN.board_div (BoardDivKey, ProjectCode, BoardDivTitle, StatusTF, VoteTF) VALUES
  (1, 'GalnoZo', '사용 문의', 1, 0), (2, 'GalnoZo', '오류 신고', 1, 0), (3, 'GalnoZo', '기능 제안', 0, 1);
INSERT IGNORE INTO CO_CALROFEN.faq (FaqKey, ProjectCode, FaqCategory, FaqTitle, FaqContents, RegDate) VALUES
  (1, 'GalnoZo', '회원', '회원을 한꺼번에 등록할 수 있나요?', '엑셀 회원 등록 메뉴에서 양식을 내려받아 등록합니다.', '2025-01-02'),
  (2, 'GalnoZo', '문자', '발신번호는 어떻게 등록하나요?', '메시지 설정의 발신번호 관리에서 등록합니다.', '2025-01-02');
INSERT IGNORE INTO CO_CALROFEN.holiday (HolidayDate, HolidayName) VALUES
  ('2025-01-01', '신정'), ('2025-03-01', '삼일절'), ('2025-05-05', '어린이날'), ('2025-06-06', '현충일'), ('2025-08-15', '광복절'),
  ('2025-10-03', '개천절'), ('2025-10-09', '한글날'), ('2025-12-25', '성탄절'),
  ('2026-01-01', '신정'), ('2026-03-01', '삼일절'), ('2026-05-05', '어린이날'), ('2026-06-06', '현충일'), ('2026-08-15', '광복절'),
  ('2026-10-03', '개천절'), ('2026-10-09', '한글날'), ('2026-12-25', '성탄절');
INSERT IGNORE INTO PJ_PublicServiceDB.vendor_company (VendorDiv, Num, Company, Owner, Address, `Type`, Item, Email) VALUES
  ('BRINETEC', '000-00-00000', '시험 공급사', '홍공급', '서울특별시', '서비스', '소프트웨어', 'vendor@vendor.test'),
  ('CISO', '000-00-00001', '시험 문자사', '홍문자', '서울특별시', '서비스', '문자 발송', 'sms@vendor.test');
