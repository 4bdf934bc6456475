-- Read ERA (003 frmClaimRequest btnReadERAFORIT, btnReadERA; BL ERAReader; DAL ERAReader, Claim, Insurance):
-- each unread segregated 835 (tbl_Emdeon_Segregated_Responses) is parsed and saved into the ERA
-- tables of 01_tables.sql (tbl_Emdeon_ERAs, ..._Claims, ..._ClaimServices, ..._Transactions,
-- ..._HC_Remarks, tbl_ProviderAdjustment), then marked read.

-- What DAL Claim.UpdateSegregatedResponseAsRead records with the read mark: the error status
-- (1 when saving failed), the user, the client, the error text and the new ERA id.
CREATE TABLE IF NOT EXISTS tbl_Emdeon_Segregated_Response_Read (
  N_Seg_Idf DECIMAL(18,0) NOT NULL,
  IsAutoPost INT NULL,
  UserID VARCHAR(50) NULL,
  CID INT NULL,
  Errormsg LONGTEXT NULL,
  ERAID INT NULL,
  SDT_Read_On DATETIME(3) NULL
);

DELIMITER //
-- DAL Claim.GetEDISegregatedResponse: unread segregated records of a type ('835') and name ('ERA'),
-- with the clearing house of the response they came from.
CREATE OR REPLACE PROCEDURE prc_GetEDISegregatedResponse(IN VC_Response_Type VARCHAR(10), IN VC_Type_Name VARCHAR(50))
BEGIN
  SELECT s.VC_Response, s.N_Seg_Id, s.N_837Cl_Idf, s.N_837Det_Idf, g.VC_CHouse
  FROM tbl_Emdeon_Segregated_Responses s LEFT JOIN tbl_Emdeon_GetFiles g ON g.N_Response_Id = s.N_Response_Idf
  WHERE s.VC_Response_Type = VC_Response_Type AND s.VC_Type_Name = VC_Type_Name AND IFNULL(s.B_Read_Status, 0) = 0
  ORDER BY s.N_Seg_Id;
END//

-- DAL Insurance.GetInsuranceIdByPayerId: the insurance with this payer id, else with this name; 0 if none.
CREATE OR REPLACE PROCEDURE prc_GetInsuranceIdByPayerId(IN InsName VARCHAR(200), IN PayerId VARCHAR(50),
  IN CHouse VARCHAR(50), OUT InsuranceId DECIMAL(18,0))
BEGIN
  SET InsuranceId = IFNULL((SELECT i.N_Insurance_ID FROM tbl_Insurance i
    WHERE IFNULL(i.B_Insurance_Is_Deleted, 0) = 0
      AND (i.VC_insurance_Payer_Id = PayerId OR i.VC_Insurance_Company_Name = InsName)
    ORDER BY i.VC_insurance_Payer_Id = PayerId DESC, i.N_Insurance_ID LIMIT 1), 0);
END//

-- DAL ERAReader.Insert_tbl_Emdeon_ERA: the check header; answers with the new N_ERA_Id.
CREATE OR REPLACE PROCEDURE prc_Insert_tbl_Emdeon_ERA(IN N_Seg_Id INT, IN VC_Financial_Handling_Code VARCHAR(5),
  IN Payment_Amount DECIMAL(18,2), IN Credit_Debit_Flag VARCHAR(1), IN Payment_Method_Code VARCHAR(10),
  IN Payer_Bank_ABA_Routing_Number VARCHAR(50), IN Payer_Account_Number VARCHAR(50),
  IN Payee_Bank_ABA_Routing_Number VARCHAR(50), IN Payee_Account_Number VARCHAR(50), IN Version_Number VARCHAR(100),
  IN Payment_Effective_Date DATETIME, IN EFT_Check_Reference_Number VARCHAR(50), IN Payers_Tin VARCHAR(50),
  IN Receiver_Identification VARCHAR(50), IN Production_Date DATETIME, IN Payer_Id VARCHAR(50),
  IN VC_PR_Name VARCHAR(200), IN Medicaid_Service_PlanID VARCHAR(50), IN VC_PR_Address1 VARCHAR(100),
  IN VC_PR_Address2 VARCHAR(100), IN PR_City VARCHAR(50), IN PR_State VARCHAR(50), IN PR_ZipCode VARCHAR(50),
  IN Additional_Payer_Id VARCHAR(50), IN PR_Business_Contact_Name VARCHAR(100), IN PR_Business_Contact_Type VARCHAR(10),
  IN PR_Business_Contact_number VARCHAR(50), IN PR_Technical_Contact_Name VARCHAR(100),
  IN PR_Technical_Contact_Type VARCHAR(10), IN PR_Technical_Contact_Number VARCHAR(50), IN PR_WebSite VARCHAR(50),
  IN PE_Name VARCHAR(200), IN PE_NPI VARCHAR(50), IN PE_Address_1 VARCHAR(100), IN PE_Address_2 VARCHAR(100),
  IN PE_City VARCHAR(50), IN PE_State VARCHAR(50), IN PE_ZipCode VARCHAR(50), IN PE_TaxID VARCHAR(50),
  IN Payment_Delivery_Mode VARCHAR(50), IN Delivery_Name VARCHAR(100), IN Delivery_Number VARCHAR(50),
  IN ClientId INT, IN N_InsuranceId INT, IN CHouse VARCHAR(50))
BEGIN
  INSERT INTO tbl_Emdeon_ERAs (N_Seg_IdF, VC_Financial_Handling_Code, Payment_Amount, Credit_Debit_Flag,
    Payment_Method_Code, Payer_Bank_ABA_Routing_Number, Payer_Account_Number, Payee_Bank_ABA_Routing_Number,
    Payee_Account_Number, Version_Number, Payment_Effective_Date, EFT_Check_Reference_Number, Payers_Tin,
    Receiver_Identification, Production_Date, Payer_Id, VC_PR_Name, Medicaid_Service_PlanID, VC_PR_Address1,
    VC_PR_Address2, PR_City, PR_State, PR_ZipCode, Additional_Payer_Id, PR_Business_Contact_Name,
    PR_Business_Contact_Type, PR_Business_Contact_number, PR_Technical_Contact_Name, PR_Technical_Contact_Type,
    PR_Technical_Contact_Number, PR_WebSite, PE_Name, PE_NPI, PE_Address_1, PE_Address_2, PE_City, PE_State,
    PE_ZipCode, PE_TaxID, Payment_Delivery_Mode, Delivery_Name, Delivery_Number, ClientId, N_InsuranceId)
  VALUES (N_Seg_Id, VC_Financial_Handling_Code, Payment_Amount, Credit_Debit_Flag,
    Payment_Method_Code, Payer_Bank_ABA_Routing_Number, Payer_Account_Number, Payee_Bank_ABA_Routing_Number,
    Payee_Account_Number, Version_Number, Payment_Effective_Date, EFT_Check_Reference_Number, Payers_Tin,
    Receiver_Identification, Production_Date, Payer_Id, VC_PR_Name, Medicaid_Service_PlanID, VC_PR_Address1,
    VC_PR_Address2, PR_City, PR_State, PR_ZipCode, Additional_Payer_Id, PR_Business_Contact_Name,
    PR_Business_Contact_Type, PR_Business_Contact_number, PR_Technical_Contact_Name, PR_Technical_Contact_Type,
    PR_Technical_Contact_Number, PR_WebSite, PE_Name, PE_NPI, PE_Address_1, PE_Address_2, PE_City, PE_State,
    PE_ZipCode, PE_TaxID, Payment_Delivery_Mode, Delivery_Name, Delivery_Number, ClientId, N_InsuranceId);
  SELECT CAST(@scope_identity AS SIGNED) AS N_ERA_Id;
END//

-- DAL Claim.UpdateSegregatedResponseAsRead: marks the record read and keeps what the reader reported.
CREATE OR REPLACE PROCEDURE prc_UpdateSegregatedResponseAsRead(IN SegId INT, IN IsAutoPost INT, IN UserID VARCHAR(50),
  IN CID INT, IN Errormsg LONGTEXT, IN ERAID INT)
BEGIN
  INSERT INTO tbl_Emdeon_Segregated_Response_Read (N_Seg_Idf, IsAutoPost, UserID, CID, Errormsg, ERAID, SDT_Read_On)
  VALUES (SegId, IsAutoPost, UserID, CID, Errormsg, ERAID, NOW(3));
  UPDATE tbl_Emdeon_Segregated_Responses SET B_Read_Status = 1 WHERE N_Seg_Id = SegId;
END//
DELIMITER ;
