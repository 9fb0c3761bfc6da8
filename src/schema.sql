-- Every database and table the program's queries name (MySQL/MariaDB).
CREATE DATABASE IF NOT EXISTS telranorOrderTestDB;
CREATE DATABASE IF NOT EXISTS telranorAccountDB;
CREATE DATABASE IF NOT EXISTS telranorTesterDB;
CREATE DATABASE IF NOT EXISTS telranorTesterServerDB;

-- IDType 10 may use this program; NowState 1 while the account is logged in.
CREATE TABLE IF NOT EXISTS telranorAccountDB.telranorTesterUserIDTbl (
  UserID VARCHAR(45) NOT NULL PRIMARY KEY,
  UserPW VARCHAR(45) NOT NULL,
  IDType VARCHAR(4) NOT NULL DEFAULT '10',
  ExtPermition VARCHAR(45),
  NowState SMALLINT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorCartridgeTbl (
  NUMBER INT AUTO_INCREMENT PRIMARY KEY,
  PV_SN VARCHAR(20) NOT NULL,
  TestStep VARCHAR(4),
  Ct_Power VARCHAR(20),
  Ct_Motor_Lv VARCHAR(20),
  PV_Date VARCHAR(20),
  PV_Frequency VARCHAR(20),
  QC_Date VARCHAR(20),
  QC_Capacitor VARCHAR(20),
  QC_Grade VARCHAR(20),
  Product_SN VARCHAR(20),
  Ct_Manufacture_Name VARCHAR(20),
  Ct_Manufacture_Year INT,
  Ct_Manufacture_Month INT,
  Ct_SN VARCHAR(20),
  Ct_Model VARCHAR(20),
  Ct_Type VARCHAR(20),
  Ct_Abroad VARCHAR(20),
  Ct_Agency VARCHAR(20),
  Ct_Frequency VARCHAR(20),
  Ct_Max_ShotCnt INT,
  Ct_Remain_ShotCnt INT,
  P0_Date DATE, P0_Time TIME, P0_Model VARCHAR(20), P0_Type VARCHAR(20),
  P1_Date DATE, P1_Time TIME, P1_Model VARCHAR(20), P1_CartType VARCHAR(20), P1_Frequency VARCHAR(20),
  P3_DateTime DATETIME,
  LastQC_Date DATE, LastQC_Time TIME,
  Delete_Date DATE, Delete_Time TIME, Delete_TestStep VARCHAR(4),
  KEY (PV_SN), KEY (Product_SN)
);

CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorHFTestTbl (
  NUMBER INT AUTO_INCREMENT PRIMARY KEY,
  PV_SN VARCHAR(20) NOT NULL,
  KEY (PV_SN)
);
CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorRFTestTbl LIKE telranorTesterDB.telranorHFTestTbl;

-- One row a day; total, OK and NG counts a model, and the TD recycle count.
CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorMES_PD1Tbl (
  NUMBER INT AUTO_INCREMENT PRIMARY KEY,
  PD1_Date DATE NOT NULL,
  PD1_InfoTotalCnt INT NOT NULL DEFAULT 0,
  PD1_InfoMaxOk INT NOT NULL DEFAULT 0,
  PD1_InfoMaxNg INT NOT NULL DEFAULT 0,
  PD1_InfoAltoOk INT NOT NULL DEFAULT 0,
  PD1_InfoAltoNg INT NOT NULL DEFAULT 0,
  PD1_InfoEffectOk INT NOT NULL DEFAULT 0,
  PD1_InfoEffectNg INT NOT NULL DEFAULT 0,
  PD1_RecycleCnt INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorNonTDTbl (
  NUMBER INT AUTO_INCREMENT PRIMARY KEY,
  PV_SN VARCHAR(20),
  TestStep VARCHAR(4),
  Product_SN VARCHAR(20),
  Ct_Manufacture_Name VARCHAR(20),
  Ct_Manufacture_Year INT,
  Ct_Manufacture_Month INT,
  Ct_SN VARCHAR(20),
  Ct_Model VARCHAR(20),
  Ct_Type VARCHAR(20),
  Ct_Abroad VARCHAR(20),
  Ct_Agency VARCHAR(20),
  P3_DateTime DATETIME
);

CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorReturnTbl (
  NUMBER INT AUTO_INCREMENT PRIMARY KEY,
  Product_SN VARCHAR(20) NOT NULL,
  ReturnCount INT NOT NULL DEFAULT 0,
  DataRegDate DATE,
  DataRegTime TIME
);

-- A row a user, setup and month: the tray's serial numbers and their states (1 done).
CREATE TABLE IF NOT EXISTS telranorTesterDB.telranorInfoRegStateTbl (
  NUMBER INT AUTO_INCREMENT PRIMARY KEY,
  UserID VARCHAR(45) NOT NULL,
  ModelNum VARCHAR(4) NOT NULL,
  TypeNum VARCHAR(4) NOT NULL,
  ColorNum VARCHAR(4) NOT NULL,
  UsageNum VARCHAR(4) NOT NULL,
  CreateYear INT NOT NULL,
  CreateMonth INT NOT NULL,
  MaxNum INT NOT NULL DEFAULT 0,
  Tray1Num INT NOT NULL DEFAULT 0, Tray1State INT NOT NULL DEFAULT 0,
  Tray2Num INT NOT NULL DEFAULT 0, Tray2State INT NOT NULL DEFAULT 0,
  Tray3Num INT NOT NULL DEFAULT 0, Tray3State INT NOT NULL DEFAULT 0,
  Tray4Num INT NOT NULL DEFAULT 0, Tray4State INT NOT NULL DEFAULT 0,
  Tray5Num INT NOT NULL DEFAULT 0, Tray5State INT NOT NULL DEFAULT 0,
  Tray6Num INT NOT NULL DEFAULT 0, Tray6State INT NOT NULL DEFAULT 0,
  Tray7Num INT NOT NULL DEFAULT 0, Tray7State INT NOT NULL DEFAULT 0,
  Tray8Num INT NOT NULL DEFAULT 0, Tray8State INT NOT NULL DEFAULT 0,
  Tray9Num INT NOT NULL DEFAULT 0, Tray9State INT NOT NULL DEFAULT 0,
  Tray10Num INT NOT NULL DEFAULT 0, Tray10State INT NOT NULL DEFAULT 0,
  Tray11Num INT NOT NULL DEFAULT 0, Tray11State INT NOT NULL DEFAULT 0,
  Tray12Num INT NOT NULL DEFAULT 0, Tray12State INT NOT NULL DEFAULT 0
);

-- The tables that TestServer (ServerChanger) switches to.
CREATE TABLE IF NOT EXISTS telranorTesterServerDB.telranorCartridgeTbl LIKE telranorTesterDB.telranorCartridgeTbl;
CREATE TABLE IF NOT EXISTS telranorTesterServerDB.telranorHFTestTbl LIKE telranorTesterDB.telranorHFTestTbl;
CREATE TABLE IF NOT EXISTS telranorTesterServerDB.telranorRFTestTbl LIKE telranorTesterDB.telranorRFTestTbl;
CREATE TABLE IF NOT EXISTS telranorTesterServerDB.telranorMES_PD1Tbl LIKE telranorTesterDB.telranorMES_PD1Tbl;
