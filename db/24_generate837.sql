-- Generate Claim (claim page): the Medisoft claim inputs BL.Claim.GetClaimCollection reads
-- through DAL Claim (GetClaimInputsFromMedisoft, GetPatient, GetPatientInsuranceInfo,
-- GetProcedureCodes, GetClient, GetProvider with its speciality code). Tables from 01_tables.sql:
-- tbl_Transactions (Medisoft visit lines), tbl_Patient, tbl_Patient_Insurance_Info (N_Patient_IDF
-- the subscriber, N_Dependant_IDF the patient), tbl_Insurance, tbl_In_Client,
-- tbl_In_Client_Provider, tbl_Specialty_Type. The batch is saved by LINQ to SQL into
-- tbl_Emdeon_837_Claims / tbl_Emdeon_837_Claims_details.

DELIMITER //
-- One row per visit (patient and date of service) of the client's transactions.
CREATE OR REPLACE PROCEDURE prc_GetPatientIdDOSFor837Medisoft(IN ClientId DECIMAL(18,0))
BEGIN
  SELECT DISTINCT t.PatientID, CAST(DATE(t.Date_From) AS DATETIME) AS Date_From
  FROM tbl_Transactions t WHERE t.ClientID = ClientId ORDER BY t.PatientID, Date_From;
END//

CREATE OR REPLACE PROCEDURE clm_GetPatient(IN PatientId DECIMAL(18,0))
BEGIN
  SELECT p.N_Patient_ID, p.VC_First_Name, p.VC_Last_Name, p.VC_Middle_Name, p.VC_Gender, p.VC_SSNumber,
    p.VC_Marital_Status, p.SDT_DOB, p.VC_Address_1, p.VC_Address_2, p.VC_Country, p.VC_State, p.VC_Zip_Code,
    p.VC_City, p.VC_Phone1, p.VC_Phone2, p.VC_Email, p.VC_Chart_Number, p.VC_Type, p.SDT_Signature_Date,
    p.N_Client_IDF
  FROM tbl_Patient p WHERE p.N_Patient_ID = PatientId;
END//

-- The patient's active coverage of the given type (Primary, Secondary); N_Patient_IDF is its subscriber.
CREATE OR REPLACE PROCEDURE clm_GetInsuranceInfo(IN InsuranceType VARCHAR(50), IN PatientId DECIMAL(18,0))
BEGIN
  SELECT i.VC_Insurance_Company_Name, i.N_Insurance_ID, i.Emdeon837ID, pii.N_Insurance_IDF, pii.N_Patient_IDF,
    pii.VC_Policy_Num, pii.VC_DependantRelationship, pii.VC_Insurance_Type
  FROM tbl_Patient_Insurance_Info pii JOIN tbl_Insurance i ON i.N_Insurance_ID = pii.N_Insurance_IDF
  WHERE pii.N_Dependant_IDF = PatientId AND pii.VC_Insurance_Type = InsuranceType
    AND pii.B_Is_Deleted = 0 AND pii.B_InActive = 0
  ORDER BY pii.N_INS_ID;
END//

-- The service lines of the patient's visit on that date.
CREATE OR REPLACE PROCEDURE clm_GetCPTCodes(IN PatientId DECIMAL(18,0), IN AppointmentDate DATETIME)
BEGIN
  SELECT t.TransactionID, t.Procedure_Code, t.Units, t.Date_From, t.Date_To, t.Amount, t.Attending_Provider,
    CONCAT_WS(',', t.Modifier_1, t.Modifier_2, t.Modifier_3, t.Modifier_4) AS modifiers,
    CONCAT_WS(',', t.Diagnosis_Code_1, t.Diagnosis_Code_2, t.Diagnosis_Code_3, t.Diagnosis_Code_4) AS icd9codes,
    t.Insurance_1_Amount_Paid AS Payment, t.Adjustment_Amount AS `Adjustment Amount`,
    t.PaymentDate AS `Adjudicated Date`, t.NDCCode, t.NDCUnitMeasurement AS NDCMeasuement
  FROM tbl_Transactions t
  WHERE t.PatientID = PatientId AND DATE(t.Date_From) = DATE(AppointmentDate)
  ORDER BY t.TransactionID;
END//

-- The billing clinic (name and NPI encrypted).
CREATE OR REPLACE PROCEDURE clm_GetClient(IN ClientId DECIMAL(18,0))
BEGIN
  SELECT c.N_Client_ID, c.VC_Client_Name, c.VC_Address_1, c.VC_Address_2, c.VC_City, c.VC_State, c.VC_Zip_Code,
    c.VC_NPI, c.VC_Tax_ID, c.VC_AX_Client_ID
  FROM tbl_In_Client c WHERE c.N_Client_ID = ClientId;
END//

-- A provider by id or by Medisoft code (names, tax id and NPI encrypted); the address is its clinic's.
CREATE OR REPLACE PROCEDURE clm_GetProvider(IN ProviderId DECIMAL(18,0), IN MedisoftCode VARCHAR(10))
BEGIN
  SELECT p.VC_First_Name, p.VC_Last_Name, p.VC_Middle_Name, p.VC_Tax_ID, p.VC_NPI, c.VC_Address_1, c.VC_Address_2,
    c.VC_City, c.VC_State, c.VC_Zip_Code, p.N_Client_IDF AS N_Client_ID, p.VC_Speciality_Taxonomy
  FROM tbl_In_Client_Provider p LEFT JOIN tbl_In_Client c ON c.N_Client_ID = p.N_Client_IDF
  WHERE (ProviderId IS NOT NULL AND p.N_PRO_ID = ProviderId) OR (MedisoftCode IS NOT NULL AND p.Medisoft_Code = MedisoftCode)
  ORDER BY p.N_PRO_ID;
END//

-- The speciality code of a taxonomy code and its speciality name ("specialty/.../code" split in two).
CREATE OR REPLACE PROCEDURE clm_GetSpecialityCode(IN Taxonomy VARCHAR(50), IN SpecType VARCHAR(200))
BEGIN
  SELECT s.VC_Sp_Code FROM tbl_Specialty_Type s
  WHERE s.VC_Sp_TX_Code = Taxonomy AND TRIM(s.VC_Sp_Type) = TRIM(SpecType) ORDER BY s.N_Sp_ID;
END//
DELIMITER ;
