-- Log entries written by JalteTix.Logger.LogToDB through prc_LogMessage.
CREATE TABLE tbl_Log_Message (
  N_Log_ID INT AUTO_INCREMENT PRIMARY KEY,
  VC_Type VARCHAR(50) NULL,
  VC_Description LONGTEXT NULL,
  VC_Source VARCHAR(50) NULL,
  VC_User VARCHAR(100) NULL,
  SDT_Created_On DATETIME(3) NULL,
  B_Status BOOLEAN NULL
);

DELIMITER //
CREATE PROCEDURE prc_LogMessage(IN type VARCHAR(50), IN description LONGTEXT, IN source VARCHAR(50),
  IN `user` VARCHAR(100), IN sdtcreatedon DATETIME(3), IN status BOOLEAN, OUT LogID INT)
BEGIN
  INSERT INTO tbl_Log_Message (VC_Type, VC_Description, VC_Source, VC_User, SDT_Created_On, B_Status)
  VALUES (type, description, source, `user`, sdtcreatedon, status);
  SET LogID = LAST_INSERT_ID();
END//
DELIMITER ;
