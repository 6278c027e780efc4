-- The tables of one company's database; run it inside that database.
CREATE TABLE IF NOT EXISTS clientstable (
  ecode INT NOT NULL PRIMARY KEY,
  eusername VARCHAR(50) NOT NULL,
  epass VARCHAR(50) NOT NULL,
  currbal INT NOT NULL DEFAULT 0,
  retbal INT NOT NULL DEFAULT 0,
  nikeName VARCHAR(11) NOT NULL,
  ename VARCHAR(100) NOT NULL
) CHARACTER SET utf8mb4;
-- The gateway account the company's messages are sent with.
CREATE TABLE IF NOT EXISTS maingen (
  mainusername VARCHAR(50) NOT NULL,
  mainpass VARCHAR(50) NOT NULL
) CHARACTER SET utf8mb4;
CREATE TABLE IF NOT EXISTS sentsms (
  ecode INT NOT NULL,
  ename VARCHAR(100),
  smstxt TEXT,
  smscount INT,
  tonum VARCHAR(20),
  edate VARCHAR(30),
  etime VARCHAR(10)
) CHARACTER SET utf8mb4;
CREATE TABLE IF NOT EXISTS faultsms (
  ecode INT NOT NULL,
  ename VARCHAR(100),
  smstxt TEXT,
  smscount INT,
  tonum VARCHAR(20),
  edate VARCHAR(30),
  etime VARCHAR(10),
  retErr INT
) CHARACTER SET utf8mb4;
