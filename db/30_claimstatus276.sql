-- Claim status service (001 EDI276Request.Get276RequestData, Check276, DBHelper): the claims the claim status
-- service asks about (the submitted 837 claims), the 276/277 it stores and the parsed 277 (header,
-- claims, service lines).

-- One row per answered 276 (prc_Insert276).
CREATE TABLE IF NOT EXISTS tbl_276_Request (
  N_276RequestID INT AUTO_INCREMENT PRIMARY KEY,
  N_ClientID INT NULL,
  N_ClaimNumber DECIMAL(18,0) NULL,
  VC_276Request LONGTEXT NULL,
  VC_277Response LONGTEXT NULL,
  SDT_CreatedDateTime DATETIME(3) NULL,
  VC_CreatedBy VARCHAR(100) NULL
);

-- The 277's header (prc_Insert277Response_Heade_Details).
CREATE TABLE IF NOT EXISTS tbl_277Response_Header (
  N_277HeaderID INT AUTO_INCREMENT PRIMARY KEY,
  N_276RequestID DECIMAL(18,0) NULL,
  N_ClientID DECIMAL(18,0) NULL,
  N_ClaimNumber DECIMAL(18,0) NULL,
  N_PatientIDF DECIMAL(18,0) NULL,
  VC_InsuranceName VARCHAR(200) NULL,
  VC_PayerID VARCHAR(80) NULL,
  VC_PayerCommunicationQualifier VARCHAR(10) NULL,
  VC_PayerCommunicationNumber VARCHAR(256) NULL,
  VC_ProviderName VARCHAR(200) NULL,
  VC_ClientName VARCHAR(200) NULL,
  VC_ClientTaxId VARCHAR(80) NULL,
  VC_ProviderNPI VARCHAR(80) NULL,
  VC_SubScriberLastName VARCHAR(60) NULL,
  VC_SubScriberFirstName VARCHAR(35) NULL,
  VC_SubscriberPolicyNumber VARCHAR(80) NULL,
  VC_DependentLastName VARCHAR(60) NULL,
  VC_DependentFirstName VARCHAR(35) NULL,
  VC_DependentPolicyNumber VARCHAR(80) NULL
);

-- One row per claim (TRN) of a 277 header, with its service lines below.
CREATE TABLE IF NOT EXISTS tbl_277Response_Claim (
  N_277ClaimID INT AUTO_INCREMENT PRIMARY KEY,
  N_277HeaderIDF DECIMAL(18,0) NULL,
  N_ClientID DECIMAL(18,0) NULL,
  VC_ClaimStatusTrackingNumber VARCHAR(50) NULL,
  VC_ClaimStatusCategoryCode VARCHAR(10) NULL,
  VC_ClaimStatusCode VARCHAR(10) NULL,
  SDT_InformationEffectiveDate DATETIME NULL,
  SDT_AdjudicationFinalizedDate DATETIME NULL,
  SDT_RemittanceDate DATETIME NULL,
  SDT_MaxClaimDos DATETIME NULL,
  SDT_MinClaimDos DATETIME NULL,
  N_TotalChargeAmount DECIMAL(18,2) NULL,
  N_TotalPaymentAmount DECIMAL(18,2) NULL,
  VC_PayerClaimControlNumber VARCHAR(50) NULL,
  VC_PatientControlNumber VARCHAR(50) NULL,
  VC_EftCheckNumber VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS tbl_277Response_CPT (
  N_277CptID INT AUTO_INCREMENT PRIMARY KEY,
  N_277ClaimIDF INT NULL,
  SDT_DateForm DATETIME NULL,
  SDT_DateTo DATETIME NULL,
  VC_ProcedureCode VARCHAR(48) NULL,
  VC_Modifier1 VARCHAR(2) NULL,
  VC_Modifier2 VARCHAR(2) NULL,
  VC_Modifier3 VARCHAR(2) NULL,
  VC_Modifier4 VARCHAR(2) NULL,
  N_LineItemChargeAmount DECIMAL(18,2) NULL,
  N_LineItemPaymentAmount DECIMAL(18,2) NULL,
  N_LineItemunits DECIMAL(15,3) NULL,
  VC_ClaimStatusCategoryCode VARCHAR(10) NULL,
  VC_ClaimStatusCode VARCHAR(10) NULL
);

-- The type of the table-valued @dtCptDetails (DBHelper.Create277CPTDetails: its columns, in order,
-- the amounts as the text the 277 holds); always empty (db/README.md).
CREATE TABLE IF NOT EXISTS prc_Insert277Response_Claim_CPT_Details_dtCptDetails (
  SDT_DateForm DATETIME NULL,
  SDT_DateTo DATETIME NULL,
  VC_ProcedureCode VARCHAR(48) NULL,
  VC_Modifier1 VARCHAR(2) NULL,
  VC_Modifier2 VARCHAR(2) NULL,
  VC_Modifier3 VARCHAR(2) NULL,
  VC_Modifier4 VARCHAR(2) NULL,
  N_LineItemChargeAmount VARCHAR(20) NULL,
  N_LineItemPaymentAmount VARCHAR(20) NULL,
  N_LineItemunits VARCHAR(20) NULL,
  VC_ClaimStatusCategoryCode VARCHAR(10) NULL,
  VC_ClaimStatusCode VARCHAR(10) NULL
);

DELIMITER //
-- One row per claim of a submitted 837 batch (tbl_Emdeon_837_Claims_details, from Generate Claim), with what the
-- 837 was built from: the patient, the coverage billed and its subscriber and payer, the client,
-- and the rendering provider of the visit's first line (ClientName, ProviderLastName,
-- ProviderFirstName and ProviderNPI as stored, encrypted, as the caller decrypts them).
-- PatientControlNumber is CLM01 as sent; the dates come as MM/dd/yyyy, the form Check276 slices
-- into CCYYMMDD. A claim is pending until a 277 reports it finalized (category F*); it is asked at
-- most once a day.
CREATE OR REPLACE PROCEDURE prc_GetCheck276Data_ForService()
BEGIN
  SELECT h.ClientId AS ClientID, d.N_837Det_Id AS ClaimNumber, IFNULL(d.Vc_Payer_Name, i.VC_Insurance_Company_Name) AS InsuranceName,
    IFNULL(d.VC_PayerId, i.Emdeon837ID) AS PayerID, DATE_FORMAT(d.DateOfService, '%m/%d/%Y') AS DOS, c.VC_Client_Name AS ClientName,
    pr.VC_Last_Name AS ProviderLastName, pr.VC_First_Name AS ProviderFirstName, pr.VC_Credentials AS ProviderCredentilas,
    c.VC_Tax_ID AS ClientTaxId, pr.VC_NPI AS ProviderNPI, DATE_FORMAT(p.SDT_DOB, '%m/%d/%Y') AS DOB,
    CASE UPPER(TRIM(p.VC_Gender)) WHEN 'MALE' THEN 'M' WHEN 'FEMALE' THEN 'F' ELSE 'U' END AS Gender,
    IF(ii.N_Patient_IDF = d.PatientId, 'S', ii.VC_DependantRelationship) AS RelationShip, s.VC_Last_Name AS SubScriberLastName,
    s.VC_First_Name AS SubScriberFirstName, ii.VC_Policy_Num AS SubscriberPolicyNumber, p.VC_First_Name AS DependentFirstName,
    p.VC_Last_Name AS DependentLastName, ii.VC_Policy_Num AS DependentPolicyNumber, h.VC_Emdeon_Tracking_Num AS ClaimStatusTrackingNumber,
    REGEXP_SUBSTR(h.VC_837, CONCAT('(?<=CLM[*])[^*~]*Z-', d.N_837Det_Id, '(?=[*])')) AS PatientControlNumber, d.N_Total_Amount AS ChargeAmount,
    DATE_FORMAT(IFNULL(v.MaxDos, d.DateOfService), '%m/%d/%Y') AS MaxDos, DATE_FORMAT(IFNULL(v.MinDos, d.DateOfService), '%m/%d/%Y') AS MinDos,
    d.VC_Emdeon_Trace_No AS ClearingHouseTraceNo, ii.VC_Group_Num AS GroupNumber, d.PatientId AS PatientID
  FROM tbl_Emdeon_837_Claims_details d
  JOIN tbl_Emdeon_837_Claims h ON h.N_837Cl_Id = d.N_837_Idf AND IFNULL(h.b_Is_Error, 0) = 0
  JOIN tbl_Patient p ON p.N_Patient_ID = d.PatientId
  LEFT JOIN tbl_Patient_Insurance_Info ii ON ii.N_INS_ID = (SELECT MIN(x.N_INS_ID) FROM tbl_Patient_Insurance_Info x
    WHERE x.N_Dependant_IDF = d.PatientId AND x.VC_Insurance_Type = IFNULL(d.VC_Submitted_InsuranceType, 'Primary')
      AND x.B_Is_Deleted = 0 AND x.B_InActive = 0)
  LEFT JOIN tbl_Insurance i ON i.N_Insurance_ID = ii.N_Insurance_IDF
  LEFT JOIN tbl_Patient s ON s.N_Patient_ID = ii.N_Patient_IDF
  LEFT JOIN tbl_In_Client c ON c.N_Client_ID = h.ClientId
  LEFT JOIN tbl_Transactions t ON t.TransactionID = d.VC_Claim_Ixtavio_Id
  LEFT JOIN tbl_In_Client_Provider pr ON pr.N_PRO_ID = (SELECT MIN(x.N_PRO_ID) FROM tbl_In_Client_Provider x WHERE x.Medisoft_Code = t.Attending_Provider)
  LEFT JOIN (SELECT PatientID, DATE(Date_From) AS Day, MIN(Date_From) AS MinDos, MAX(IFNULL(Date_To, Date_From)) AS MaxDos
    FROM tbl_Transactions GROUP BY PatientID, DATE(Date_From)) v ON v.PatientID = d.PatientId AND v.Day = DATE(d.DateOfService)
  WHERE NOT EXISTS (SELECT 1 FROM tbl_276_Request r WHERE r.N_ClientID = h.ClientId AND r.N_ClaimNumber = d.N_837Det_Id
    AND (DATE(r.SDT_CreatedDateTime) = CURDATE() OR EXISTS (SELECT 1 FROM tbl_277Response_Header rh
      JOIN tbl_277Response_Claim rc ON rc.N_277HeaderIDF = rh.N_277HeaderID
      WHERE rh.N_276RequestID = r.N_276RequestID AND rc.VC_ClaimStatusCategoryCode LIKE 'F%')))
  ORDER BY h.ClientId, d.N_837Det_Id;
END//

CREATE OR REPLACE PROCEDURE prc_Insert276(OUT prmRequestID DECIMAL(18,0), IN prmclientID INT,
  IN prmClaimNumber DECIMAL(18,0), IN prm276Request LONGTEXT, IN prm277Response LONGTEXT,
  IN prmCreatedDateTime DATETIME(3), IN prmCreatedBy VARCHAR(100))
BEGIN
  INSERT INTO tbl_276_Request (N_ClientID, N_ClaimNumber, VC_276Request, VC_277Response, SDT_CreatedDateTime, VC_CreatedBy)
  VALUES (prmclientID, prmClaimNumber, prm276Request, prm277Response, prmCreatedDateTime, prmCreatedBy);
  SET prmRequestID = LAST_INSERT_ID();
END//

CREATE OR REPLACE PROCEDURE prc_Insert277Response_Heade_Details(OUT OUTHeaderID DECIMAL(18,0),
  IN N_ClientID DECIMAL(18,0), IN N_ClaimNumber DECIMAL(18,0), IN VC_InsuranceName VARCHAR(200),
  IN VC_PayerID VARCHAR(80), IN VC_PayerCommunicationQualifier VARCHAR(10), IN VC_PayerCommunicationNumber VARCHAR(256),
  IN VC_ProviderName VARCHAR(200), IN VC_ClientName VARCHAR(200), IN VC_ClientTaxId VARCHAR(80),
  IN VC_ProviderNPI VARCHAR(80), IN VC_SubScriberLastName VARCHAR(60), IN VC_SubScriberFirstName VARCHAR(35),
  IN VC_SubscriberPolicyNumber VARCHAR(80), IN VC_DependentLastName VARCHAR(60), IN VC_DependentFirstName VARCHAR(35),
  IN VC_DependentPolicyNumber VARCHAR(80), IN N_276RequestID DECIMAL(18,0), IN N_PatientIDF DECIMAL(18,0))
BEGIN
  INSERT INTO tbl_277Response_Header (N_276RequestID, N_ClientID, N_ClaimNumber, N_PatientIDF, VC_InsuranceName,
    VC_PayerID, VC_PayerCommunicationQualifier, VC_PayerCommunicationNumber, VC_ProviderName, VC_ClientName,
    VC_ClientTaxId, VC_ProviderNPI, VC_SubScriberLastName, VC_SubScriberFirstName, VC_SubscriberPolicyNumber,
    VC_DependentLastName, VC_DependentFirstName, VC_DependentPolicyNumber)
  VALUES (N_276RequestID, N_ClientID, N_ClaimNumber, N_PatientIDF, VC_InsuranceName,
    VC_PayerID, VC_PayerCommunicationQualifier, VC_PayerCommunicationNumber, VC_ProviderName, VC_ClientName,
    VC_ClientTaxId, VC_ProviderNPI, VC_SubScriberLastName, VC_SubScriberFirstName, VC_SubscriberPolicyNumber,
    VC_DependentLastName, VC_DependentFirstName, VC_DependentPolicyNumber);
  SET OUTHeaderID = LAST_INSERT_ID();
END//

-- One claim of a 277 header and its service lines (the temporary table dtCptDetails).
CREATE OR REPLACE PROCEDURE prc_Insert277Response_Claim_CPT_Details(IN N_277HeaderIDF DECIMAL(18,0),
  IN N_ClientID DECIMAL(18,0), IN VC_ClaimStatusTrackingNumber VARCHAR(50), IN VC_ClaimStatusCategoryCode VARCHAR(10),
  IN VC_ClaimStatusCode VARCHAR(10), IN SDT_InformationEffectiveDate DATETIME, IN SDT_AdjudicationFinalizedDate DATETIME,
  IN SDT_RemittanceDate DATETIME, IN SDT_MaxClaimDos DATETIME, IN SDT_MinClaimDos DATETIME,
  IN N_TotalChargeAmount DECIMAL(18,2), IN N_TotalPaymentAmount DECIMAL(18,2), IN VC_PayerClaimControlNumber VARCHAR(50),
  IN VC_PatientControlNumber VARCHAR(50), IN VC_EftCheckNumber VARCHAR(50))
BEGIN
  DECLARE id INT;
  INSERT INTO tbl_277Response_Claim (N_277HeaderIDF, N_ClientID, VC_ClaimStatusTrackingNumber, VC_ClaimStatusCategoryCode,
    VC_ClaimStatusCode, SDT_InformationEffectiveDate, SDT_AdjudicationFinalizedDate, SDT_RemittanceDate, SDT_MaxClaimDos,
    SDT_MinClaimDos, N_TotalChargeAmount, N_TotalPaymentAmount, VC_PayerClaimControlNumber, VC_PatientControlNumber, VC_EftCheckNumber)
  VALUES (N_277HeaderIDF, N_ClientID, VC_ClaimStatusTrackingNumber, VC_ClaimStatusCategoryCode,
    VC_ClaimStatusCode, SDT_InformationEffectiveDate, SDT_AdjudicationFinalizedDate, SDT_RemittanceDate, SDT_MaxClaimDos,
    SDT_MinClaimDos, N_TotalChargeAmount, N_TotalPaymentAmount, VC_PayerClaimControlNumber, VC_PatientControlNumber, VC_EftCheckNumber);
  SET id = LAST_INSERT_ID();
  INSERT INTO tbl_277Response_CPT (N_277ClaimIDF, SDT_DateForm, SDT_DateTo, VC_ProcedureCode, VC_Modifier1, VC_Modifier2,
    VC_Modifier3, VC_Modifier4, N_LineItemChargeAmount, N_LineItemPaymentAmount, N_LineItemunits,
    VC_ClaimStatusCategoryCode, VC_ClaimStatusCode)
  SELECT id, d.SDT_DateForm, d.SDT_DateTo, d.VC_ProcedureCode, d.VC_Modifier1, d.VC_Modifier2, d.VC_Modifier3,
    d.VC_Modifier4, NULLIF(d.N_LineItemChargeAmount, ''), NULLIF(d.N_LineItemPaymentAmount, ''),
    NULLIF(d.N_LineItemunits, ''), d.VC_ClaimStatusCategoryCode, d.VC_ClaimStatusCode
  FROM dtCptDetails d;
END//
DELIMITER ;
