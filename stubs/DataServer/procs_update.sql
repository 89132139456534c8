-- Stand-in procedures for the updaters: the update allowance that
-- GalnoZo's start-up check reads (RcAutoUpdate) and the per-file update log JaldaNor posts after each
-- file. Tables CO_CALROFEN.project and CO_CALROFEN.update_log are schema_account.sql's; the GALNOZO row
-- is seed_update.sql's. As in procs.sql: parameter p_X is the request's field X, NULL when left out.
DELIMITER //

-- LimiteCount > 0 lets the client update now; a project without a row gets no row (the client then updates).
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_PROJECT_SELECT_FOR_UpdateCount(p_ProjectCode VARCHAR(30))
BEGIN
  SELECT LimiteCount FROM CO_CALROFEN.project WHERE ProjectCode = p_ProjectCode;
END //

-- One row per file JaldaNor downloaded and applied, with what it found out about the PC.
CREATE OR REPLACE PROCEDURE CO_CALROFEN.CS_PROJECT_UPDATELOG_INSERT(p_ProjectCode VARCHAR(30), p_FileName VARCHAR(200),
  p_FileType VARCHAR(20), p_FileSize INT, p_Version VARCHAR(30), p_DirLocation VARCHAR(300), p_ComputerMac VARCHAR(50),
  p_ComputerIP VARCHAR(64), p_ComputerIPReal VARCHAR(64), p_ComputerDomain VARCHAR(100), p_OSVersion VARCHAR(100),
  p_CPUType VARCHAR(100), p_MemoryType VARCHAR(100), p_BetaTF BOOLEAN)
BEGIN
  INSERT INTO CO_CALROFEN.update_log (ProjectCode, FileName, FileType, FileSize, Version, DirLocation, ComputerMac, ComputerIP,
                                      ComputerIPReal, ComputerDomain, OSVersion, CPUType, MemoryType, BetaTF)
  VALUES (IFNULL(p_ProjectCode, ''), IFNULL(p_FileName, ''), IFNULL(p_FileType, ''), IFNULL(p_FileSize, 0), IFNULL(p_Version, ''),
          IFNULL(p_DirLocation, ''), IFNULL(p_ComputerMac, ''), IFNULL(p_ComputerIP, ''), IFNULL(p_ComputerIPReal, ''),
          IFNULL(p_ComputerDomain, ''), IFNULL(p_OSVersion, ''), IFNULL(p_CPUType, ''), IFNULL(p_MemoryType, ''), IFNULL(p_BetaTF, 0));
  SELECT LAST_INSERT_ID() AS LogKey;
END //

DELIMITER ;
