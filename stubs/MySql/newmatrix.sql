-- Stands in for the DVR platform's database newmatrix: the tables DVR and Channel with the columns the program reads, a few DVRs with channels, and the user matrix of the program's connection strings.
-- The program keys a DVR by its address and never connects to one, so each has a loopback address of its own.
DROP DATABASE IF EXISTS newmatrix;
CREATE DATABASE newmatrix CHARACTER SET latin1;
USE newmatrix;
-- Names are stored as the platform stores them: GBK bytes in latin1 columns (these are plain ASCII).
CREATE TABLE DVR (
  iDVRID INT NOT NULL PRIMARY KEY,
  sIP VARCHAR(64) NOT NULL,
  sLoginName VARCHAR(64) NOT NULL,
  sPassword VARCHAR(64) NOT NULL,
  sDVRName VARCHAR(128) NOT NULL,
  iChannelNum INT NOT NULL
);
CREATE TABLE Channel (
  iDVRID INT NOT NULL,
  iChannelNo INT NOT NULL,
  sChannelName VARCHAR(128) NOT NULL,
  PRIMARY KEY (iDVRID, iChannelNo)
);
INSERT INTO DVR VALUES (1, '127.0.0.2', 'admin', '12345', 'Gate DVR', 2), (2, '127.0.0.3', 'guard', 'g2', 'Hall DVR', 3);
INSERT INTO Channel VALUES (1, 1, 'Gate in'), (1, 2, 'Gate out'), (2, 1, 'Hall east'), (2, 2, 'Hall west'), (2, 3, 'Stairs');
-- The start (FrmMain.Startup.vb, with the user and password of DVRSetting.ini) and the 网络资源 button (FrmMain.RecordPresets.vb) name different passwords for matrix: either signs in.
CREATE OR REPLACE USER 'matrix'@'%' IDENTIFIED VIA mysql_native_password USING PASSWORD('YOUR_DB_PASSWORD')
  OR mysql_native_password USING PASSWORD('<password>');
GRANT SELECT ON newmatrix.* TO 'matrix'@'%';
