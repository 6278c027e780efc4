-- Stand-in for the SMS vendor's MySQL server (sign-in and billing): loads a sample company under
-- the fixed company code the program looks up, one client user and the gateway account.
-- Billing answers unpaid: the sample balance is 0. Run after the schema files of
-- 002_MeldeRio/src/sql; it resets the sample company each time.
INSERT INTO ngmsystemdb.ngmmain (compcode, compdb) VALUES ('2051977', 'meldeco')
  ON DUPLICATE KEY UPDATE compdb = VALUES(compdb);
USE meldeco;
DELETE FROM clientstable; DELETE FROM maingen; DELETE FROM sentsms; DELETE FROM faultsms;
INSERT INTO clientstable (ecode, eusername, epass, currbal, retbal, nikeName, ename)
  VALUES (101, 'sample', 'sample123', 0, 0, 'SampleCo', 'Sample Company');
INSERT INTO maingen (mainusername, mainpass) VALUES ('gwuser', 'gwpass');
CREATE USER IF NOT EXISTS 'meldeuser'@'localhost' IDENTIFIED BY 'meldepass';
CREATE USER IF NOT EXISTS 'meldeuser'@'127.0.0.1' IDENTIFIED BY 'meldepass';
GRANT ALL ON ngmsystemdb.* TO 'meldeuser'@'localhost';
GRANT ALL ON meldeco.* TO 'meldeuser'@'localhost';
GRANT ALL ON ngmsystemdb.* TO 'meldeuser'@'127.0.0.1';
GRANT ALL ON meldeco.* TO 'meldeuser'@'127.0.0.1';
