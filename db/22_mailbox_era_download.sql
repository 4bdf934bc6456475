-- Mailbox and ERA download (003 frmClaimRequest btnReadResponse, btnERA; BL ClaimUtil, RPA, PaySpan; DAL Claim, RPA,
-- PaySpan): pending responses (tbl_Emdeon_GetFiles, in 01_tables.sql), the page's audit row
-- (tbl_Audit_Trail, in 01_tables.sql) and the RPA / PaySpan SFTP logins and downloaded ERA files.
-- The client list (prc_GetClient_For_ERAReader) is in 40_clients_users.sql.

-- The RPA SFTP login (prc_GetRPASftpLoginDetails; the last row wins): the SFTP server of
-- scripts/stubs.sh, whose era/ folder holds the .ARA files.
CREATE TABLE IF NOT EXISTS tbl_RPA_Sftp_Login (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  VC_HostURL VARCHAR(200) NULL,
  VC_UserName VARCHAR(100) NULL,
  VC_Password VARCHAR(100) NULL,
  VC_ClearingHouse VARCHAR(50) NULL
);
INSERT INTO tbl_RPA_Sftp_Login (VC_HostURL, VC_UserName, VC_Password, VC_ClearingHouse)
SELECT '127.0.0.1:2222', 'sftpuser', 'sftppass', 'RPA' FROM DUAL
WHERE NOT EXISTS (SELECT 1 FROM tbl_RPA_Sftp_Login);

-- The PaySpan SFTP login of each client (prc_GetPaySpanSftpLoginDetails, one row per client);
-- the files are in the login's top folder.
CREATE TABLE IF NOT EXISTS tbl_PaySpan_Sftp_Login (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  N_ClientIDF DECIMAL(18,0) NULL,
  VC_HostURL VARCHAR(200) NULL,
  VC_UserName VARCHAR(100) NULL,
  VC_Password VARCHAR(100) NULL,
  VC_ClearingHouse VARCHAR(50) NULL
);

-- Downloaded ERA files, unread until their content is stored as a pending response.
CREATE TABLE IF NOT EXISTS tbl_RPA_Downloaded_ERA_Files (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  VC_CHouse VARCHAR(50) NULL,
  VC_FileType VARCHAR(20) NULL,
  VC_FileName VARCHAR(255) NULL,
  VC_Downloaded_Path VARCHAR(500) NULL,
  VC_DownloadedBy VARCHAR(100) NULL,
  SDT_Downloaded_On DATETIME(3) NULL,
  B_Is_Read BOOLEAN NOT NULL DEFAULT 0,
  VC_ReadBy VARCHAR(50) NULL,
  SDT_Read_On DATETIME(3) NULL
);

CREATE TABLE IF NOT EXISTS tbl_PaySpan_Downloaded_ERA_Files (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  N_ClientIDF DECIMAL(18,0) NULL,
  VC_CHouse VARCHAR(50) NULL,
  VC_FileType VARCHAR(20) NULL,
  VC_FileName VARCHAR(255) NULL,
  VC_Downloaded_Path VARCHAR(500) NULL,
  VC_DownloadedBy VARCHAR(100) NULL,
  SDT_Downloaded_On DATETIME(3) NULL,
  B_Is_Read BOOLEAN NOT NULL DEFAULT 0,
  VC_ReadBy VARCHAR(50) NULL,
  SDT_Read_On DATETIME(3) NULL
);

DELIMITER //
-- Admin.InsertAuditTrail (3 and 4 arguments; without the type it is NULL).
CREATE OR REPLACE PROCEDURE prc_I_tbl_Audit_Trail(IN VC_Login_ID VARCHAR(50), IN VC_Audit_Desc LONGTEXT,
  IN VC_Audit_IP_Address VARCHAR(50), IN VC_Audit_Type INT)
BEGIN
  INSERT INTO tbl_Audit_Trail (VC_Login_ID, VC_Audit_Desc, SDT_Audit_Date, VC_Audit_IP_Address, VC_Audit_Type)
  VALUES (VC_Login_ID, LEFT(VC_Audit_Desc, 200), NOW(3), VC_Audit_IP_Address, VC_Audit_Type);
END//

-- A pending response (DAL Claim.SaveGetFileResponseDetails, RPA/PaySpan.InsertToGetFile).
CREATE OR REPLACE PROCEDURE prc_InsertEDIResponses(IN VC_Emdeon_Response LONGTEXT, IN VC_File_Name VARCHAR(50),
  IN VC_ReceivedBy VARCHAR(50), IN B_Read_Status BOOLEAN, IN CHOUSE VARCHAR(50))
BEGIN
  INSERT INTO tbl_Emdeon_GetFiles (VC_Emdeon_Response, VC_File_Name, SDT_Received_On, VC_ReceivedBy, B_Read_Status, VC_CHouse)
  VALUES (VC_Emdeon_Response, VC_File_Name, NOW(3), VC_ReceivedBy, IFNULL(B_Read_Status, 0), CHOUSE);
END//

CREATE OR REPLACE PROCEDURE prc_GetRPASftpLoginDetails()
BEGIN
  SELECT VC_HostURL, VC_UserName, VC_Password, VC_ClearingHouse FROM tbl_RPA_Sftp_Login ORDER BY N_ID;
END//

-- A row when the file was downloaded before from that clearing house.
CREATE OR REPLACE PROCEDURE prc_Is_RPAFile_Downloaded(IN FileName VARCHAR(255), IN CHouse VARCHAR(50))
BEGIN
  SELECT N_ID FROM tbl_RPA_Downloaded_ERA_Files WHERE VC_FileName = FileName AND VC_CHouse = CHouse;
END//

CREATE OR REPLACE PROCEDURE prc_I_RPAdownloadedFileInfo(IN VC_CHouse VARCHAR(50), IN VC_FileType VARCHAR(20),
  IN VC_FileName VARCHAR(255), IN VC_Downloaded_Path VARCHAR(500), IN VC_DownloadedBy VARCHAR(100))
BEGIN
  INSERT INTO tbl_RPA_Downloaded_ERA_Files (VC_CHouse, VC_FileType, VC_FileName, VC_Downloaded_Path, VC_DownloadedBy, SDT_Downloaded_On)
  VALUES (VC_CHouse, VC_FileType, VC_FileName, VC_Downloaded_Path, VC_DownloadedBy, NOW(3));
END//

CREATE OR REPLACE PROCEDURE prc_GetRPA_UnreadERA_FileInfo()
BEGIN
  SELECT N_ID, VC_FileName, VC_Downloaded_Path, VC_CHouse, VC_FileType
  FROM tbl_RPA_Downloaded_ERA_Files WHERE B_Is_Read = 0 ORDER BY N_ID;
END//

CREATE OR REPLACE PROCEDURE prc_U_RPAdownloadedAsRead(IN FileN_ID DECIMAL(18,0), IN OpteliUserID VARCHAR(50))
BEGIN
  UPDATE tbl_RPA_Downloaded_ERA_Files SET B_Is_Read = 1, VC_ReadBy = OpteliUserID, SDT_Read_On = NOW(3)
  WHERE N_ID = FileN_ID;
END//

CREATE OR REPLACE PROCEDURE prc_GetPaySpanSftpLoginDetails()
BEGIN
  SELECT l.N_ClientIDF, l.VC_HostURL, l.VC_UserName, l.VC_Password, c.VC_AX_Client_ID AS ClientCode, l.VC_ClearingHouse
  FROM tbl_PaySpan_Sftp_Login l JOIN tbl_In_Client c ON c.N_Client_ID = l.N_ClientIDF
  ORDER BY l.N_ID;
END//

-- A row when the client downloaded the file before from that clearing house.
CREATE OR REPLACE PROCEDURE Is_PaySpan_File_Downloaded(IN FileName VARCHAR(255), IN CHouse VARCHAR(50), IN ClientID DECIMAL(18,0))
BEGIN
  SELECT N_ID FROM tbl_PaySpan_Downloaded_ERA_Files
  WHERE VC_FileName = FileName AND VC_CHouse = CHouse AND N_ClientIDF = ClientID;
END//

CREATE OR REPLACE PROCEDURE prc_I_PaySpandownloadedFileInfo(IN VC_CHouse VARCHAR(50), IN VC_FileType VARCHAR(20),
  IN VC_FileName VARCHAR(255), IN VC_Downloaded_Path VARCHAR(500), IN VC_DownloadedBy VARCHAR(100), IN ClientID DECIMAL(18,0))
BEGIN
  INSERT INTO tbl_PaySpan_Downloaded_ERA_Files (N_ClientIDF, VC_CHouse, VC_FileType, VC_FileName, VC_Downloaded_Path, VC_DownloadedBy, SDT_Downloaded_On)
  VALUES (ClientID, VC_CHouse, VC_FileType, VC_FileName, VC_Downloaded_Path, VC_DownloadedBy, NOW(3));
END//

CREATE OR REPLACE PROCEDURE prc_GetPaySpan_UnreadERA_FileInfo()
BEGIN
  SELECT N_ID, VC_FileName, VC_Downloaded_Path, VC_CHouse, N_ClientIDF AS N_CLIENTIDF
  FROM tbl_PaySpan_Downloaded_ERA_Files WHERE B_Is_Read = 0 ORDER BY N_ID;
END//

CREATE OR REPLACE PROCEDURE prc_U_PaySpandownloadedAsRead(IN FileN_ID DECIMAL(18,0), IN OpteliUserID VARCHAR(50), IN ClientID DECIMAL(18,0))
BEGIN
  UPDATE tbl_PaySpan_Downloaded_ERA_Files SET B_Is_Read = 1, VC_ReadBy = OpteliUserID, SDT_Read_On = NOW(3)
  WHERE N_ID = FileN_ID AND N_ClientIDF = ClientID;
END//
DELIMITER ;
