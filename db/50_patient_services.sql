-- Patient, provider, insurance and client-type services (DAL Patient, Provider, Insurance, ClientType): most calls are LINQ to SQL on the tables
-- of 01_tables.sql; these are the procedures they call by SqlCommand.

-- The type of each client (prc_GetClientType, DAL ClientType.IsIxtavio): 'Ixtavio' or another.
CREATE TABLE IF NOT EXISTS tbl_Client_Type (
  N_Client_IDF DECIMAL(18,0) NOT NULL PRIMARY KEY,
  VC_Client_Type VARCHAR(50) NULL
);

DELIMITER //
CREATE OR REPLACE PROCEDURE prc_GetClientType(IN prmClientId DECIMAL(18,0))
BEGIN
  SELECT t.VC_Client_Type AS ClientType FROM tbl_Client_Type t WHERE t.N_Client_IDF = prmClientId;
END//

-- One amount of an appointment in the patient's account, one row per payment type: set when an
-- amount is given, left as it is when not.
CREATE OR REPLACE PROCEDURE prc_Patient_Account_Amount(IN prmClientID DECIMAL(18,0), IN prmPatientID DECIMAL(18,0),
  IN prmAppointmentID DECIMAL(18,0), IN prmType VARCHAR(10), IN prmAmount DECIMAL(19,4), IN prmDate DATETIME(3),
  IN prmBy VARCHAR(50))
BEGIN
  IF prmAmount IS NOT NULL THEN
    IF EXISTS (SELECT 1 FROM tbl_Patient_Account a WHERE a.N_Client_ID = prmClientID AND a.N_Patient_ID = prmPatientID
               AND a.N_Appointment_ID = prmAppointmentID AND a.VC_Payment_Type = prmType) THEN
      UPDATE tbl_Patient_Account a SET a.N_Amount = prmAmount, a.SDT_TransDate = prmDate, a.VC_Trans_By = prmBy
      WHERE a.N_Client_ID = prmClientID AND a.N_Patient_ID = prmPatientID AND a.N_Appointment_ID = prmAppointmentID
        AND a.VC_Payment_Type = prmType;
    ELSE
      INSERT INTO tbl_Patient_Account (N_Client_ID, N_Patient_ID, N_Appointment_ID, N_Amount, SDT_TransDate, VC_Trans_By, VC_Payment_Type)
      VALUES (prmClientID, prmPatientID, prmAppointmentID, prmAmount, prmDate, prmBy, prmType);
    END IF;
  END IF;
END//

-- DAL Patient.InsertUpdate_PatientAccount: an appointment's copay (C), copay paid (CP) and waived
-- (CW), patient paid (PP) and waived (PW), dated by Appointment.AppDate (MM/dd/yyyy);
-- GetPatientAccountBalance sums the PP rows.
CREATE OR REPLACE PROCEDURE SP_Patient_Account(IN N_Client_ID DECIMAL(18,0), IN N_Patient_ID DECIMAL(18,0),
  IN N_Appointment_ID DECIMAL(18,0), IN C_Amount DECIMAL(19,4), IN CP_Amount DECIMAL(19,4), IN CW_Amount DECIMAL(19,4),
  IN PP_Amount DECIMAL(19,4), IN PW_Amount DECIMAL(19,4), IN SDT_TransDate VARCHAR(30), IN VC_Trans_By VARCHAR(50))
BEGIN
  DECLARE transDate DATETIME(3) DEFAULT STR_TO_DATE(SDT_TransDate, '%m/%d/%Y');
  CALL prc_Patient_Account_Amount(N_Client_ID, N_Patient_ID, N_Appointment_ID, 'C', C_Amount, transDate, VC_Trans_By);
  CALL prc_Patient_Account_Amount(N_Client_ID, N_Patient_ID, N_Appointment_ID, 'CP', CP_Amount, transDate, VC_Trans_By);
  CALL prc_Patient_Account_Amount(N_Client_ID, N_Patient_ID, N_Appointment_ID, 'CW', CW_Amount, transDate, VC_Trans_By);
  CALL prc_Patient_Account_Amount(N_Client_ID, N_Patient_ID, N_Appointment_ID, 'PP', PP_Amount, transDate, VC_Trans_By);
  CALL prc_Patient_Account_Amount(N_Client_ID, N_Patient_ID, N_Appointment_ID, 'PW', PW_Amount, transDate, VC_Trans_By);
END//

-- DAL Patient.GetPatientAccountStatus: the patient's claims (charge = claim amount, payments = what
-- was paid on the claim's appointment, copay and patient paid), three result sets: the totals, one
-- page of claims (newest DOS first, pages from 1) and the account balance (patient paid).
CREATE OR REPLACE PROCEDURE prc_s_PatientAccountStatus(IN ClientId INT, IN PatientId INT, IN prmPageSize INT,
  IN prmPageNumber INT, OUT prmTotalRows INT, OUT prmTotalPages INT)
BEGIN
  DECLARE skipRows INT DEFAULT (GREATEST(IFNULL(prmPageNumber, 1), 1) - 1) * prmPageSize;
  DROP TEMPORARY TABLE IF EXISTS tmp_Account_Claims;
  CREATE TEMPORARY TABLE tmp_Account_Claims AS
    SELECT c.Claim_Number AS CLAIM_NO, c.DOS, IFNULL(c.Amount, 0) AS Charge,
      (SELECT IFNULL(SUM(a.N_Amount), 0) FROM tbl_Patient_Account a WHERE a.N_Patient_ID = c.PatientID
         AND a.N_Appointment_ID = c.AppointmentID AND a.VC_Payment_Type IN ('CP', 'PP')) AS Payments,
      c.N_Status_ID AS StatusID
    FROM tbl_Claims c WHERE c.ClientID = ClientId AND c.PatientID = PatientId;
  SELECT SUM(StatusID IN (2, 8, 9, 11)) AS Billedtoinsurance, SUM(StatusID = 3) AS ClaimsCompleted,
    SUM(IFNULL(StatusID, 0) NOT IN (3, 10)) AS OpenClaims, SUM(StatusID = 3 AND Charge > Payments) AS ClaimPatientStatement,
    SUM(Charge) AS Charge, SUM(Payments) AS Payments, SUM(Charge - Payments) AS Balance
  FROM tmp_Account_Claims;
  SELECT CLAIM_NO, DOS, Charge, Payments, Charge - Payments AS Balance, StatusID
  FROM tmp_Account_Claims ORDER BY DOS DESC, CLAIM_NO LIMIT skipRows, prmPageSize;
  SELECT IFNULL(SUM(a.N_Amount), 0) AS AccountBalance FROM tbl_Patient_Account a
  WHERE a.N_Client_ID = ClientId AND a.N_Patient_ID = PatientId AND a.VC_Payment_Type = 'PP';
  SELECT COUNT(*) INTO prmTotalRows FROM tmp_Account_Claims;
  SET prmTotalPages = CEILING(prmTotalRows / prmPageSize);
  DROP TEMPORARY TABLE tmp_Account_Claims;
END//

-- DAL Patient.PatientImageAttachment: the patient's images given as XML, read as OPENXML would:
-- xmlSchemaImages is the row pattern (e.g. '/Images/Image'), xmlMapImages 1 for attributes and 2
-- for elements, named as the columns. An image replaces the patient's image of the same
-- VC_File_Type.
CREATE OR REPLACE PROCEDURE prc_tbl_Patient_Image_Attachments(IN N_Patient_ID DECIMAL(18,0), IN xmlSchemaImages VARCHAR(8000),
  IN xmlMapImages INT, IN xmlDocImages LONGTEXT)
BEGIN
  DECLARE n INT DEFAULT ExtractValue(xmlDocImages, CONCAT('count(', xmlSchemaImages, ')'));
  DECLARE i INT DEFAULT 1;
  DECLARE pre VARCHAR(8100);
  WHILE i <= n DO
    SET pre = CONCAT(xmlSchemaImages, '[', i, ']/', IF(xmlMapImages = 2, '', '@'));
    DELETE FROM tbl_Patient_Image_Attachments WHERE N_Patient_IDF = N_Patient_ID
      AND VC_File_Type = ExtractValue(xmlDocImages, CONCAT(pre, 'VC_File_Type'));
    INSERT INTO tbl_Patient_Image_Attachments (N_Patient_IDF, VC_Attachment_Desc, VC_Attachment_Mime_Type,
      SDT_Attachment_Creation_Date, VC_Attachment_File_Path, VC_Attachment_File_Name, VC_File_Type)
    VALUES (N_Patient_ID, ExtractValue(xmlDocImages, CONCAT(pre, 'VC_Attachment_Desc')),
      ExtractValue(xmlDocImages, CONCAT(pre, 'VC_Attachment_Mime_Type')),
      NULLIF(ExtractValue(xmlDocImages, CONCAT(pre, 'SDT_Attachment_Creation_Date')), ''),
      ExtractValue(xmlDocImages, CONCAT(pre, 'VC_Attachment_File_Path')),
      ExtractValue(xmlDocImages, CONCAT(pre, 'VC_Attachment_File_Name')),
      ExtractValue(xmlDocImages, CONCAT(pre, 'VC_File_Type')));
    SET i = i + 1;
  END WHILE;
END//
DELIMITER ;
