-- Eligibility (003 frmEligibilityCheck, 001 EligiblityClaimBucket, EligibilityCheck, DBHelper): the
-- claims to check, the 271s, the parsed responses, the AAA reject reasons and the checker log.
-- tbl_271 and tbl_AAA_Code are in 01_tables.sql.

-- One parsed 271 per claim (prc_Insert271Response_ELGREADER): the columns of
-- EligibilityCheck.create271ResponseTable, then the procedure's own two parameters.
CREATE TABLE IF NOT EXISTS tbl_271_Response (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  N_ClaimNumber DECIMAL(18,0) NULL,
  VC_PatientName VARCHAR(200) NULL,
  N_InsuranceID DECIMAL(18,0) NULL,
  VC_InsuranceName VARCHAR(255) NULL,
  VC_Status VARCHAR(50) NULL,
  VC_ClaimCreatedBy VARCHAR(100) NULL,
  SDT_CreatedOn DATETIME(3) NULL,
  VC_271_Description LONGTEXT NULL,
  N_ClientID DECIMAL(18,0) NULL,
  N_PatientID DECIMAL(18,0) NULL,
  VC_Other_Insurance VARCHAR(255) NULL,
  VC_Source VARCHAR(50) NULL,
  VC_HeathPlanID VARCHAR(80) NULL,
  B_Is_Error BOOLEAN NULL,
  VC_InsurancePlan VARCHAR(50) NULL,
  VC_Other_Insurance_PolicyNo VARCHAR(80) NULL,
  VC_Has_Other_Payer VARCHAR(10) NULL,
  VC_Other_Insurance_StartDate VARCHAR(20) NULL,
  VC_Other_Insurance_EndDate VARCHAR(20) NULL,
  VC_Subscriber_FN VARCHAR(100) NULL,
  VC_Subscriber_LN VARCHAR(100) NULL,
  VC_Dependent_FN VARCHAR(100) NULL,
  VC_Dependent_LN VARCHAR(100) NULL,
  B_Is_Gen_Service BOOLEAN NULL,
  VC_Request_Source VARCHAR(100) NULL
);

-- The type of the table-valued @prmtbl271Response: create271ResponseTable's columns in its order
-- (matched by position); always empty (db/README.md).
CREATE OR REPLACE TABLE prc_Insert271Response_ELGREADER_prmtbl271Response SELECT * FROM tbl_271_Response LIMIT 0;
ALTER TABLE prc_Insert271Response_ELGREADER_prmtbl271Response DROP N_ID, DROP B_Is_Gen_Service, DROP VC_Request_Source;

-- Who ran an eligibility check and when (prc_Save_ElgbCheckerDet); the page shows the last one.
CREATE TABLE IF NOT EXISTS tbl_ElgbChecker_Details (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  VC_ElgbCheckedBy VARCHAR(100) NULL,
  SDT_CreatedOn DATETIME NULL
);

-- AAA03 reject reason codes of the 005010X279A1 271 (the numeric ones: N_AAA_Code is a number).
INSERT IGNORE INTO tbl_AAA_Code (N_AAA_ID, N_AAA_Code, VC_AAA_DESC) VALUES
  (4, 4, 'Authorized Quantity Exceeded'),
  (15, 15, 'Required application data missing'),
  (33, 33, 'Input Errors'),
  (35, 35, 'Out of Network'),
  (41, 41, 'Authorization/Access Restrictions'),
  (42, 42, 'Unable to Respond at Current Time'),
  (43, 43, 'Invalid/Missing Provider Identification'),
  (44, 44, 'Invalid/Missing Provider Name'),
  (45, 45, 'Invalid/Missing Provider Specialty'),
  (46, 46, 'Invalid/Missing Provider Phone Number'),
  (47, 47, 'Invalid/Missing Provider State'),
  (48, 48, 'Invalid/Missing Referring Provider Identification Number'),
  (49, 49, 'Provider is Not Primary Care Physician'),
  (50, 50, 'Provider Ineligible for Inquiries'),
  (51, 51, 'Provider Not on File'),
  (52, 52, 'Service Dates Not Within Provider Plan Enrollment'),
  (53, 53, 'Inquired Benefit Inconsistent with Provider Type'),
  (54, 54, 'Inappropriate Product/Service ID Qualifier'),
  (55, 55, 'Inappropriate Product/Service ID'),
  (56, 56, 'Inappropriate Date'),
  (57, 57, 'Invalid/Missing Date(s) of Service'),
  (58, 58, 'Invalid/Missing Date-of-Birth'),
  (60, 60, 'Date of Birth Follows Date(s) of Service'),
  (61, 61, 'Date of Death Precedes Date(s) of Service'),
  (62, 62, 'Date of Service Not Within Allowable Inquiry Period'),
  (63, 63, 'Date of Service in Future'),
  (64, 64, 'Invalid/Missing Patient ID'),
  (65, 65, 'Invalid/Missing Patient Name'),
  (66, 66, 'Invalid/Missing Patient Gender Code'),
  (67, 67, 'Patient Not Found'),
  (68, 68, 'Duplicate Patient ID Number'),
  (69, 69, 'Inconsistent with Patient''s Age'),
  (70, 70, 'Inconsistent with Patient''s Gender'),
  (71, 71, 'Patient Birth Date Does Not Match That for the Patient on the Database'),
  (72, 72, 'Invalid/Missing Subscriber/Insured ID'),
  (73, 73, 'Invalid/Missing Subscriber/Insured Name'),
  (74, 74, 'Invalid/Missing Subscriber/Insured Gender Code'),
  (75, 75, 'Subscriber/Insured Not Found'),
  (76, 76, 'Duplicate Subscriber/Insured ID Number'),
  (77, 77, 'Subscriber Found, Patient Not Found'),
  (78, 78, 'Subscriber/Insured Not in Group/Plan Identified'),
  (79, 79, 'Invalid Participant Identification'),
  (80, 80, 'No Response received - Transaction Terminated'),
  (95, 95, 'Patient Not Eligible'),
  (97, 97, 'Invalid or Missing Provider Address'),
  (98, 98, 'Experimental Service or Procedure');

DELIMITER //
-- The claims created in [prmCreatedDateFrom, prmCreatedDateTo), with their patient, primary
-- insurance and client, one row each in the text forms the bucket slices (dates MM/dd/yyyy);
-- ClientName, TaxId and NPI as tbl_In_Client holds them (encrypted). DefaultChouse is the claim's
-- primary receiver (EMC_Receiver_1): CHouse 'Trizetto' asks for those claims only, any other value
-- for all of them (the caller picks the path per row). The other filters apply when not NULL.
CREATE OR REPLACE PROCEDURE prc_getClaimsForEligibility(IN prmCreatedDateFrom DATETIME, IN prmCreatedDateTo DATETIME,
  IN prmClientID INT, IN prmclaimNumber DECIMAL(18,0), IN prmChartNumber VARCHAR(100), IN prmDosFrom DATETIME,
  IN prmDosTo DATETIME, IN prmInsuranceID INT, IN prmPageSize INT, IN prmPageNumber INT, IN prmOperation VARCHAR(10),
  IN prmProviderID INT, IN prmCreatedBy VARCHAR(50), IN CHouse VARCHAR(50), OUT prmTotalRows INT)
BEGIN
  DECLARE nskip INT DEFAULT (IFNULL(prmPageNumber, 1) - 1) * IFNULL(prmPageSize, 0);
  DROP TEMPORARY TABLE IF EXISTS elg_claims;
  CREATE TEMPORARY TABLE elg_claims AS
  SELECT DATE_FORMAT(c.DOS, '%m/%d/%Y') AS DOS, c.PatientID, p.VC_Last_Name AS PLName, p.VC_First_Name AS PFName,
    DATE_FORMAT(p.SDT_DOB, '%m/%d/%Y') AS PDOB, c.Insurance_Code_1 AS InsID, c.Policy_Number AS PolicyNumber,
    i.VC_Insurance_Company_Name AS Insuarance, i.VC_HF_Payer_ID AS PayerID, cl.VC_Client_Name AS ClientName,
    p.VC_Subscriber_Relationship AS Relation, p.VC_Gender AS Gender,
    IFNULL(cl.VC_Tax_ID, '') <> '' AS ISTaxIdEnc, cl.VC_Tax_ID AS TaxId,
    IFNULL(cl.VC_NPI, '') <> '' AS ISNpiEnc, cl.VC_NPI AS NPI,
    c.Claim_Number AS ClaimNumber, c.ClientID, p.VC_Chart_Number AS ChartNumber, c.Group_Number AS GroupNumber,
    c.User_Code AS CreatedBy, IFNULL(c.EMC_Receiver_1, '') AS DefaultChouse
  FROM tbl_Claims c
  JOIN tbl_Patient p ON p.N_Patient_ID = c.PatientID
  JOIN tbl_Insurance i ON i.N_Insurance_ID = c.Insurance_Code_1
  JOIN tbl_In_Client cl ON cl.N_Client_ID = c.ClientID
  WHERE c.Date_Created >= DATE(prmCreatedDateFrom) AND c.Date_Created < DATE(prmCreatedDateTo)
    AND (CHouse IS NULL OR CHouse <> 'Trizetto' OR c.EMC_Receiver_1 = 'Trizetto')
    AND (prmClientID IS NULL OR c.ClientID = prmClientID)
    AND (prmclaimNumber IS NULL OR c.Claim_Number = prmclaimNumber)
    AND (prmChartNumber IS NULL OR p.VC_Chart_Number = prmChartNumber)
    AND (prmDosFrom IS NULL OR c.DOS >= prmDosFrom) AND (prmDosTo IS NULL OR c.DOS <= prmDosTo)
    AND (prmInsuranceID IS NULL OR c.Insurance_Code_1 = prmInsuranceID)
    AND (prmProviderID IS NULL OR c.ProviderID = prmProviderID)
    AND (prmCreatedBy IS NULL OR c.User_Code = prmCreatedBy)
  ORDER BY c.ClientID, c.Claim_Number;
  SELECT COUNT(*) INTO prmTotalRows FROM elg_claims;
  SELECT * FROM elg_claims LIMIT nskip, 18446744073709551615;
  DROP TEMPORARY TABLE elg_claims;
END//

-- Saves one 271 (VC_Name) with the 270 that asked for it; `Return` is the new N_ID.
-- Claim_Number has no column in tbl_271.
CREATE OR REPLACE PROCEDURE prc_I_tbl_271_SchedulerResponse_Scheduler(OUT `Return` INT, IN N_Patient_IDF INT,
  IN N_Client_IDF INT, IN VC_UID VARCHAR(50), IN EligibleDate DATETIME(3), IN VC_270 LONGTEXT, IN VC_Name LONGTEXT,
  IN SDT_CreatedBy_Date DATETIME(3), IN VC_InsuranceName VARCHAR(255), IN Claim_Number VARCHAR(50))
BEGIN
  INSERT INTO tbl_271 (VC_Name, N_Client_IDF, SDT_CreatedBy_Date, VC_UID, VC_270, N_Patient_IDF, EligibleDate, VC_InsuranceName)
  VALUES (VC_Name, N_Client_IDF, SDT_CreatedBy_Date, VC_UID, VC_270, N_Patient_IDF, EligibleDate, VC_InsuranceName);
  SET `Return` = @scope_identity;
END//

-- Stores the parsed responses (the temporary table prmtbl271Response).
CREATE OR REPLACE PROCEDURE prc_Insert271Response_ELGREADER(IN B_is_gen_service BOOLEAN, IN Source TEXT)
BEGIN
  INSERT INTO tbl_271_Response (N_ClaimNumber, VC_PatientName, N_InsuranceID, VC_InsuranceName, VC_Status,
    VC_ClaimCreatedBy, SDT_CreatedOn, VC_271_Description, N_ClientID, N_PatientID, VC_Other_Insurance, VC_Source,
    VC_HeathPlanID, B_Is_Error, VC_InsurancePlan, VC_Other_Insurance_PolicyNo, VC_Has_Other_Payer,
    VC_Other_Insurance_StartDate, VC_Other_Insurance_EndDate, VC_Subscriber_FN, VC_Subscriber_LN, VC_Dependent_FN,
    VC_Dependent_LN, B_Is_Gen_Service, VC_Request_Source)
  SELECT N_ClaimNumber, VC_PatientName, N_InsuranceID, VC_InsuranceName, VC_Status,
    VC_ClaimCreatedBy, SDT_CreatedOn, VC_271_Description, N_ClientID, N_PatientID, VC_Other_Insurance, VC_Source,
    VC_HeathPlanID, B_Is_Error, VC_InsurancePlan, VC_Other_Insurance_PolicyNo, VC_Has_Other_Payer,
    VC_Other_Insurance_StartDate, VC_Other_Insurance_EndDate, VC_Subscriber_FN, VC_Subscriber_LN, VC_Dependent_FN,
    VC_Dependent_LN, B_is_gen_service, Source
  FROM prmtbl271Response;
END//

CREATE OR REPLACE PROCEDURE prc_Save_ElgbCheckerDet(IN VC_ElgbCheckedBy VARCHAR(100))
BEGIN
  INSERT INTO tbl_ElgbChecker_Details (VC_ElgbCheckedBy, SDT_CreatedOn) VALUES (VC_ElgbCheckedBy, NOW());
END//

-- The last check: when and by whom (the page reads SDT_CreatedOn and VC_ClaimCreatedBy).
CREATE OR REPLACE PROCEDURE prc_get_LastEligibilityCheckDetails()
BEGIN
  SELECT SDT_CreatedOn, VC_ElgbCheckedBy AS VC_ClaimCreatedBy FROM tbl_ElgbChecker_Details ORDER BY N_ID DESC LIMIT 1;
END//
DELIMITER ;
