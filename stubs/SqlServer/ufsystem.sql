-- Sample data of the SQL Server stand-in: the system database ufsystem.
CREATE TABLE ua_account_sub (cacc_id TEXT, iYear INTEGER, csub_id TEXT, bClosing INTEGER);
INSERT INTO ua_account_sub VALUES ('001', 2005, 'fa', 1);
INSERT INTO ua_account_sub VALUES ('001', 2005, 'gl', 1);
INSERT INTO ua_account_sub VALUES ('001', 2004, 'fa', 1);
INSERT INTO ua_account_sub VALUES ('002', 2005, 'fa', 1);
