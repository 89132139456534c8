-- The updaters' project row (loaded by start.sh after seed.sql; INSERT IGNORE with a fixed key): GalnoZo
-- (project key 31, as the FTP and FCM rows) may update now (LimiteCount 1, read by RcAutoUpdate).
INSERT IGNORE INTO CO_CALROFEN.project (ProjectKey, ProjectCode, LimiteCount) VALUES (31, 'GALNOZO', 1);
