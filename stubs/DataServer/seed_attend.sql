-- Seed for the attendance tests (tests/AttendJobTests.vb), loaded by start.sh after seed.sql.
-- Gym account 130 (login attendtest / fit1234): the kiosk takes the phone number after 010 without
-- a password, the out check is off (a second check-in the same day is refused as already in) and
-- expired members may not attend. Each load resets the account's attendance, lockers and
-- bookings and moves its dates to today, so every test run starts from the same state.

INSERT IGNORE INTO galnozo.account (UserKey, UserEmailId, UserPwd, UserName, UserMobile, CompanyTitle, NameAuthTF) VALUES
  (130, 'attendtest', '8cbc330a6058c05244e282d035b0a4ea', '정출석', '01077000000', '출석 시험 피트니스', 1);
INSERT INTO galnozo.tenant_settings (UserKey, AttendEndMemberTF) VALUES (130, 0) ON DUPLICATE KEY UPDATE AttendEndMemberTF = 0;
INSERT INTO galnozo.attend_settings (UserKey, KioskTitle, KeypadAuthType, KeypadPwdTF, AttendOnePerDayCheckTF, AttendReturnCheckTF)
  VALUES (130, '출석 시험 피트니스', 1, 0, 1, 0)
  ON DUPLICATE KEY UPDATE KeypadAuthType = 1, KeypadPwdTF = 0, AttendOnePerDayCheckTF = 1, AttendReturnCheckTF = 0,
                          CheckBodyTemp = 0, CheckCovid19 = 0;

INSERT IGNORE INTO galnozo.product (ProductKey, UserKey, ProductName, ProductPrice, LimitMonth) VALUES (1301, 130, '헬스 1개월', 70000, 1);
INSERT IGNORE INTO galnozo.member (MemberKey, UserKey, MemberNo, MemberName, Gender, Mobile, UserName) VALUES
  (1301, 130, '1', '김출석', 1, '01077011301', '정출석'),
  (1302, 130, '2', '이재입', 0, '01077011302', '정출석'),
  (1303, 130, '3', '박만기', 1, '01077011303', '정출석'),
  (1304, 130, '4', '최사물', 0, '01077011304', '정출석'),
  (1305, 130, '5', '한예약', 1, '01077011305', '정출석'),
  (1306, 130, '6', '윤대기', 0, '01077011306', '정출석');
-- 1301, 1302 and 1304..1306 hold a program in progress; 1303's ended yesterday.
INSERT INTO galnozo.member_program (ProgramKey, UserKey, MemberKey, ProductKey, StartDate, EndDate) VALUES
  (1301, 130, 1301, 1301, CURDATE() - INTERVAL 10 DAY, CURDATE() + INTERVAL 20 DAY),
  (1302, 130, 1302, 1301, CURDATE() - INTERVAL 10 DAY, CURDATE() + INTERVAL 20 DAY),
  (1303, 130, 1303, 1301, CURDATE() - INTERVAL 31 DAY, CURDATE() - INTERVAL 1 DAY),
  (1304, 130, 1304, 1301, CURDATE() - INTERVAL 10 DAY, CURDATE() + INTERVAL 20 DAY),
  (1305, 130, 1305, 1301, CURDATE() - INTERVAL 10 DAY, CURDATE() + INTERVAL 20 DAY),
  (1306, 130, 1306, 1301, CURDATE() - INTERVAL 10 DAY, CURDATE() + INTERVAL 20 DAY)
  ON DUPLICATE KEY UPDATE StartDate = VALUES(StartDate), EndDate = VALUES(EndDate), ProductStatus = '진행', RemainCount = -1;

INSERT IGNORE INTO galnozo.locker_bank (LockerKey, UserKey, LockerName, LockerPrice, LockerDeposit, StartNumber, EndNumber, SortOrder)
  VALUES (1301, 130, 'A', 10000, 5000, 1, 20, 1);
INSERT IGNORE INTO galnozo.wear (WearKey, UserKey, WearName, WearPrice, SortOrder) VALUES (1301, 130, '운동복 상하의', 10000, 1);
INSERT IGNORE INTO galnozo.reserve_room (ReserveRoomKey, UserKey, ReserveRoomName) VALUES (1301, 130, 'GX룸');
-- One place a day at 23:59, every day; 1305 holds today's place.
INSERT INTO galnozo.reserve_time (ReserveTimeKey, UserKey, ReserveRoomKey, StartDate, EndDate, UnlimitTF, CoachUserName, MemberLimit)
  VALUES (1301, 130, 1301, CURDATE() - INTERVAL 1 DAY + INTERVAL '23:59' HOUR_MINUTE, CURDATE() + INTERVAL '23:59' HOUR_MINUTE, 1, '정출석', 1)
  ON DUPLICATE KEY UPDATE MemberLimit = 1, UseTF = 1;

DELETE FROM galnozo.member_attend WHERE UserKey = 130;
DELETE FROM galnozo.member_locker WHERE UserKey = 130;
DELETE FROM galnozo.member_reserve WHERE UserKey = 130;
INSERT INTO galnozo.member_reserve (UserKey, MemberKey, ReserveTimeKey, ReserveDate) VALUES (130, 1305, 1301, CURDATE());
UPDATE galnozo.member SET MemberStatus = galnozo.fnMemberStatus(MemberKey) WHERE UserKey = 130;
