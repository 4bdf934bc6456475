-- TriZetto and RPA 277 files (003 frmClaimRequest btnTriZetto, btnRPA, Button2; BL Claim.SchedularCallback_Elapsed,
-- RPA_DownLoadAndRead_277, Read277DownloadedFile): 277 files downloaded by SFTP, the RPA files
-- listed, and the claim states read from them.

-- Downloaded 277 files of both clearing houses ('TRIZETTO', 'RPA'); the name is the key. A file
-- is read once its claim states are stored (prc_Update_CH_ClaimStates) or, for RPA, its read
-- status is '0' (prc_CH_FileReadStatus).
CREATE TABLE IF NOT EXISTS tbl_CH_277_Downloaded_Files (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  VC_ClearingHouse VARCHAR(20) NOT NULL,
  VC_T277FileName VARCHAR(255) NOT NULL,
  VC_Downloaded_Path VARCHAR(500) NULL,
  VC_FileContents LONGTEXT NULL,
  SDT_Downloaded_On DATETIME(3) NULL,
  B_Is_Read BOOLEAN NOT NULL DEFAULT 0,
  VC_ReadStatus LONGTEXT NULL,
  SDT_Read_On DATETIME(3) NULL
);

-- Every file seen in the RPA reports folder, with its times on the server (tbl_RPAReadFilesByOpteli).
CREATE TABLE IF NOT EXISTS tbl_RPA_Listed_Files (
  VC_FileName VARCHAR(255) NOT NULL PRIMARY KEY,
  SDT_CreatedOnFile DATETIME(3) NULL,
  SDT_ModifiedOnFile DATETIME(3) NULL,
  SDT_Listed_On DATETIME(3) NULL
);

-- The claim states read from the 277 files, one row per claim and file.
CREATE TABLE IF NOT EXISTS tbl_CH_ClaimStates (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  VC_FileName VARCHAR(255) NULL,
  N_ClaimNumber BIGINT NULL,
  VC_ClaimStatus VARCHAR(20) NULL,
  VC_RejectionReason LONGTEXT NULL,
  VC_ClearingHouse VARCHAR(20) NULL,
  ClientID DECIMAL(18,0) NULL,
  FilePath VARCHAR(500) NULL,
  RPA_ICNNumber VARCHAR(50) NULL,
  ProcesseddDate VARCHAR(50) NULL,
  CH_TracerID VARCHAR(50) NULL,
  PatientControlNumber VARCHAR(50) NULL,
  SDT_CreatedOn DATETIME(3) NULL
);

-- The type of the table-valued @CHClaimStatusDetails: GetClaimsTableType's columns in its order
-- (matched by position); always empty (db/README.md).
CREATE OR REPLACE TABLE prc_Update_CH_ClaimStates_CHClaimStatusDetails SELECT * FROM tbl_CH_ClaimStates LIMIT 0;
ALTER TABLE prc_Update_CH_ClaimStates_CHClaimStatusDetails CHANGE N_ID ID INT NULL, DROP SDT_CreatedOn;

DELIMITER //
-- A row when the file was downloaded before (both clearing houses; RPA passes its folder too).
CREATE OR REPLACE PROCEDURE Is_TriZetto_277File_Downloaded(IN FileName VARCHAR(255), IN Path VARCHAR(500))
BEGIN
  SELECT N_ID FROM tbl_CH_277_Downloaded_Files WHERE VC_T277FileName = FileName;
END//

CREATE OR REPLACE PROCEDURE prc_I_Trizetto277downloadedFileInfo(IN fileName VARCHAR(255), IN filepath VARCHAR(500))
BEGIN
  INSERT INTO tbl_CH_277_Downloaded_Files (VC_ClearingHouse, VC_T277FileName, VC_Downloaded_Path, SDT_Downloaded_On)
  VALUES ('TRIZETTO', fileName, filepath, NOW(3));
END//

CREATE OR REPLACE PROCEDURE prc_GetTrizetto_Unread277_FileInfo()
BEGIN
  SELECT N_ID, VC_T277FileName, VC_Downloaded_Path FROM tbl_CH_277_Downloaded_Files
  WHERE VC_ClearingHouse = 'TRIZETTO' AND B_Is_Read = 0 ORDER BY N_ID;
END//

CREATE OR REPLACE PROCEDURE tbl_RPAReadFilesByOpteli(IN FileName VARCHAR(255), IN CreatedDateOnFile DATETIME(3),
  IN Modifieddateonfile DATETIME(3))
BEGIN
  INSERT INTO tbl_RPA_Listed_Files (VC_FileName, SDT_CreatedOnFile, SDT_ModifiedOnFile, SDT_Listed_On)
  VALUES (FileName, CreatedDateOnFile, Modifieddateonfile, NOW(3))
  ON DUPLICATE KEY UPDATE SDT_CreatedOnFile = CreatedDateOnFile, SDT_ModifiedOnFile = Modifieddateonfile, SDT_Listed_On = NOW(3);
END//

CREATE OR REPLACE PROCEDURE prc_I_RPA277downloadedFileInfo(IN fileName VARCHAR(255), IN filepath VARCHAR(500),
  IN filecontents LONGTEXT)
BEGIN
  INSERT INTO tbl_CH_277_Downloaded_Files (VC_ClearingHouse, VC_T277FileName, VC_Downloaded_Path, VC_FileContents, SDT_Downloaded_On)
  VALUES ('RPA', fileName, filepath, filecontents, NOW(3));
END//

CREATE OR REPLACE PROCEDURE prc_GetRPA_Unread277_FileInfo()
BEGIN
  SELECT N_ID, VC_T277FileName, VC_Downloaded_Path FROM tbl_CH_277_Downloaded_Files
  WHERE VC_ClearingHouse = 'RPA' AND B_Is_Read = 0 ORDER BY N_ID;
END//

-- Stores the claim states (the temporary table CHClaimStatusDetails) and marks their files read.
CREATE OR REPLACE PROCEDURE prc_Update_CH_ClaimStates()
BEGIN
  INSERT INTO tbl_CH_ClaimStates (VC_FileName, N_ClaimNumber, VC_ClaimStatus, VC_RejectionReason, VC_ClearingHouse,
    ClientID, FilePath, RPA_ICNNumber, ProcesseddDate, CH_TracerID, PatientControlNumber, SDT_CreatedOn)
  SELECT VC_FileName, N_ClaimNumber, VC_ClaimStatus, VC_RejectionReason, VC_ClearingHouse,
    ClientID, FilePath, RPA_ICNNumber, ProcesseddDate, CH_TracerID, PatientControlNumber, NOW(3)
  FROM CHClaimStatusDetails ORDER BY ID;
  UPDATE tbl_CH_277_Downloaded_Files f SET f.B_Is_Read = 1, f.SDT_Read_On = NOW(3)
  WHERE f.B_Is_Read = 0 AND EXISTS (SELECT 1 FROM CHClaimStatusDetails d
    WHERE d.VC_FileName = f.VC_T277FileName AND d.VC_ClearingHouse = f.VC_ClearingHouse);
END//

-- The read status of an RPA file, named by its folder and name: '0' (read) or the error text.
CREATE OR REPLACE PROCEDURE prc_CH_FileReadStatus(IN FileName VARCHAR(800), IN Status LONGTEXT)
BEGIN
  UPDATE tbl_CH_277_Downloaded_Files f SET f.VC_ReadStatus = Status, f.B_Is_Read = (Status = '0'), f.SDT_Read_On = NOW(3)
  WHERE f.VC_ClearingHouse = 'RPA' AND CONCAT(f.VC_Downloaded_Path, f.VC_T277FileName) = FileName;
END//
DELIMITER ;
