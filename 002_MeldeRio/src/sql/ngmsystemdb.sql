-- The SMS vendor's system database: which database holds each company's data.
CREATE DATABASE IF NOT EXISTS ngmsystemdb CHARACTER SET utf8mb4;
USE ngmsystemdb;
CREATE TABLE IF NOT EXISTS ngmmain (
  compcode VARCHAR(20) NOT NULL PRIMARY KEY,
  compdb VARCHAR(64) NOT NULL
);
