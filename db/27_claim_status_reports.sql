-- Claim status reports (003 frmClaimRequest btnUpdateClaims, btnEMDEON; BL Claim Read_RPT52_X12, Read_RPT05_MRF,
-- Read_RPT53_X12, Read_RPT11_MRF, Read_RPT53/11/05_EMDEONFiles): the stored clearinghouse reports
-- read, and the acceptances and rejections they carry recorded on the 837 claim
-- (tbl_Emdeon_837_Claims_details), its error log (tbl_Emdeon_ClaimDetail_ErrorLog) and the claim
-- (tbl_Claims.N_Status_ID). btnGetClaimStatus works through LINQ on the same tables.
-- Statuses stored (BO ConstantsEnums.ClaimStatus, as btnGetClaimStatus stores them): CHCleared 8 (the
-- clearinghouse accepted: RPT-52), Accepted 9 (the payer accepted: RPT-53), Rejected 5. The
-- clearinghouse level (RPT-52, RPT-05) fills the RPT52 columns and the Emdeon trace number, the
-- payer level (RPT-53, RPT-11) the RPT53 columns and the payer trace number. tbl_Claims keeps
-- statuses 3, 15 and 10 (DAL Claim.UpdateStatus).

-- The type of the table-valued @Claims: GetClaimStatusTable's columns in its order (matched by
-- position); always empty (db/README.md).
CREATE TABLE IF NOT EXISTS prc_InsertClaimStatus_Claims (
  OpteliClaimNumber VARCHAR(50) NULL,
  ClaimSubmissionNo BIGINT NULL,
  Patient_FN VARCHAR(100) NULL,
  Patient_LN VARCHAR(100) NULL,
  ClientName VARCHAR(200) NULL,
  RejectionMessage LONGTEXT NULL,
  DOS VARCHAR(50) NULL,
  VC_Report_Desc VARCHAR(20) NULL,
  N_Seg_Id BIGINT NULL,
  ClaimStatus VARCHAR(20) NULL,
  N837ReqId BIGINT NULL,
  ClmSub_Payer_Trace_No VARCHAR(50) NULL,
  transactionDate DATETIME(3) NULL
);

-- The type of @Rejections of the old readers: GetRejectionTable's (= GetAcceptanceTable's) columns.
CREATE TABLE IF NOT EXISTS prc_InsertRejections_Rejections (
  VC_Report_Type VARCHAR(20) NULL,
  ClaimSubmissionNo BIGINT NULL,
  RejectionMessage LONGTEXT NULL,
  VC_LoggedBy VARCHAR(100) NULL,
  VC_FileName VARCHAR(255) NULL
);
CREATE TABLE IF NOT EXISTS prc_InsertAcceptedClaim_Rejections LIKE prc_InsertRejections_Rejections;

DELIMITER //
-- Unread segregated reports of one kind (the Read_* methods read vc_response and n_seg_id; RPT-53
-- also the batch and claim the segregation tied it to).
CREATE OR REPLACE PROCEDURE prc_Get_RPT_Unread(IN ResponseType VARCHAR(20))
BEGIN
  SELECT N_Seg_Id AS n_seg_id, VC_Response AS vc_response FROM tbl_Emdeon_Segregated_Responses
  WHERE VC_Response_Type = ResponseType AND IFNULL(B_Read_Status, 0) = 0 ORDER BY N_Seg_Id;
END//

CREATE OR REPLACE PROCEDURE prc_Get_RPT52_X12() CALL prc_Get_RPT_Unread('RPT-52')//
CREATE OR REPLACE PROCEDURE prc_Get_RPT05_MRF() CALL prc_Get_RPT_Unread('RPT-05')//
CREATE OR REPLACE PROCEDURE prc_Get_RPT11_MRF() CALL prc_Get_RPT_Unread('RPT-11')//

CREATE OR REPLACE PROCEDURE prc_Get_RPT53_X12()
BEGIN
  SELECT N_Seg_Id AS n_seg_id, VC_Response AS vc_response, N_837Cl_Idf, IFNULL(N_837Det_Idf, 0) AS N_837Det_Idf
  FROM tbl_Emdeon_Segregated_Responses
  WHERE VC_Response_Type = 'RPT-53' AND IFNULL(B_Read_Status, 0) = 0 ORDER BY N_Seg_Id;
END//

-- The statuses read from one kind of report (@Claims). Rows whose claim was not found (ids 0)
-- are left out; each report that gave a row is marked read.
CREATE OR REPLACE PROCEDURE prc_InsertClaimStatus()
BEGIN
  UPDATE tbl_Emdeon_837_Claims_details d
  JOIN Claims t ON t.ClaimSubmissionNo = d.N_837Det_Id AND t.N837ReqId = d.N_837_Idf
  SET d.N_Status = CASE UPPER(t.ClaimStatus) WHEN 'CH_ACCEPTED' THEN 8 WHEN 'ACCEPTED' THEN 9 ELSE 5 END,
      d.VC_277CA_RPT52_Claim_Status = IF(t.VC_Report_Desc IN ('RPT-52', 'RPT-05'),
        IF(UPPER(t.ClaimStatus) = 'REJECTED', 'U', 'WQ'), d.VC_277CA_RPT52_Claim_Status),
      d.B_277CA_RPT52_Claim_Status = IF(t.VC_Report_Desc IN ('RPT-52', 'RPT-05'),
        UPPER(t.ClaimStatus) <> 'REJECTED', d.B_277CA_RPT52_Claim_Status),
      d.VC_277CA_RPT53_Claim_Status = IF(t.VC_Report_Desc IN ('RPT-53', 'RPT-11'),
        IF(UPPER(t.ClaimStatus) = 'REJECTED', 'U', 'WQ'), d.VC_277CA_RPT53_Claim_Status),
      d.B_277CA_RPT53_Claim_Status = IF(t.VC_Report_Desc IN ('RPT-53', 'RPT-11'),
        UPPER(t.ClaimStatus) <> 'REJECTED', d.B_277CA_RPT53_Claim_Status),
      d.VC_Emdeon_Trace_No = IF(t.VC_Report_Desc IN ('RPT-52', 'RPT-05') AND IFNULL(t.ClmSub_Payer_Trace_No, '') <> '',
        t.ClmSub_Payer_Trace_No, d.VC_Emdeon_Trace_No),
      d.VC_Payer_Trace_No = IF(t.VC_Report_Desc IN ('RPT-53', 'RPT-11') AND IFNULL(t.ClmSub_Payer_Trace_No, '') <> '',
        t.ClmSub_Payer_Trace_No, d.VC_Payer_Trace_No),
      d.SDT_TransactionRejectionDate = t.transactionDate;

  INSERT INTO tbl_Emdeon_ClaimDetail_ErrorLog (N_ClaimDet_Idf, N_Id, VC_Error, VC_LoggedBy, VC_ReportType)
  SELECT d.N_837Det_Id, 0, t.RejectionMessage, 'EMDEON', t.VC_Report_Desc
  FROM Claims t JOIN tbl_Emdeon_837_Claims_details d ON d.N_837Det_Id = t.ClaimSubmissionNo AND d.N_837_Idf = t.N837ReqId
  WHERE IFNULL(t.RejectionMessage, '') <> '';

  UPDATE tbl_Claims c
  JOIN tbl_Emdeon_837_Claims_details d ON CAST(c.Claim_Number AS CHAR) = d.VC_Claim_Ixtavio_Id
  JOIN tbl_Emdeon_837_Claims h ON h.N_837Cl_Id = d.N_837_Idf AND h.ClientId = c.ClientID
  JOIN Claims t ON t.ClaimSubmissionNo = d.N_837Det_Id AND t.N837ReqId = d.N_837_Idf
  SET c.N_Status_ID = CASE UPPER(t.ClaimStatus) WHEN 'CH_ACCEPTED' THEN 8 WHEN 'ACCEPTED' THEN 9 ELSE 5 END
  WHERE IFNULL(c.N_Status_ID, 0) NOT IN (3, 15, 10);

  UPDATE tbl_Emdeon_Segregated_Responses s JOIN Claims t ON t.N_Seg_Id = s.N_Seg_Id
  SET s.B_Read_Status = 1
  WHERE IFNULL(t.N837ReqId, 0) <> 0 AND IFNULL(t.ClaimSubmissionNo, 0) <> 0;
END//

-- Old readers: the stored mailbox files (tbl_Emdeon_GetFiles) not yet read. RPT-53: a payer's 277
-- (its information source NM1*PR; the clearinghouse's own 277CA, RPT-52, names NM1*AY);
-- RPT-11 and the report type asked for (e.g. 'RPT05'): MRF files holding an MH of that report
-- number (element 8).
CREATE OR REPLACE PROCEDURE prc_GetAllRPT_53_Messages()
BEGIN
  SELECT N_Response_Id, VC_Emdeon_Response AS vc_emdeon_response, VC_File_Name AS vc_file_name
  FROM tbl_Emdeon_GetFiles
  WHERE IFNULL(B_Read_Status, 0) = 0 AND VC_Emdeon_Response REGEXP '(^|~)[[:space:]]*ST[*]277[*]'
    AND VC_Emdeon_Response REGEXP '(^|~)[[:space:]]*NM1[*]PR[*]'
  ORDER BY N_Response_Id;
END//

CREATE OR REPLACE PROCEDURE prc_GetEMDEONByReportType(IN ReportType VARCHAR(20))
BEGIN
  SELECT N_Response_Id, VC_Emdeon_Response AS vc_emdeon_response, VC_File_Name AS vc_file_name
  FROM tbl_Emdeon_GetFiles
  WHERE IFNULL(B_Read_Status, 0) = 0 AND VC_Emdeon_Response REGEXP CONCAT('(^|~)[[:space:]]*MH([|][^|~]*){7}[|][[:space:]]*',
    REPLACE(REPLACE(ReportType, 'RPT', ''), '-', ''), '[[:space:]]*([|]|~|$)')
  ORDER BY N_Response_Id;
END//

CREATE OR REPLACE PROCEDURE prc_GetAllRPT11RejectionsMessages()
BEGIN
  CALL prc_GetEMDEONByReportType('RPT-11');
END//

-- Old readers: the claims (tbl_Claims) of the 837 claims in @Rejections get status prmStatus,
-- unless their status is 3, 15 or 10.
CREATE OR REPLACE PROCEDURE prc_Claims_Status_From_Rejections(IN prmStatus INT)
BEGIN
  UPDATE tbl_Claims c
  JOIN tbl_Emdeon_837_Claims_details d ON CAST(c.Claim_Number AS CHAR) = d.VC_Claim_Ixtavio_Id
  JOIN tbl_Emdeon_837_Claims h ON h.N_837Cl_Id = d.N_837_Idf AND h.ClientId = c.ClientID
  JOIN Rejections t ON t.ClaimSubmissionNo = d.N_837Det_Id
  SET c.N_Status_ID = prmStatus
  WHERE IFNULL(c.N_Status_ID, 0) NOT IN (3, 15, 10);
END//

-- Old readers' acceptances (RPT-53, STC category A2): the payer accepted the claim (by its claim
-- number, the 837 detail id).
CREATE OR REPLACE PROCEDURE prc_InsertAcceptedClaim()
BEGIN
  UPDATE tbl_Emdeon_837_Claims_details d JOIN Rejections t ON t.ClaimSubmissionNo = d.N_837Det_Id
  SET d.N_Status = 9, d.B_277CA_RPT53_Claim_Status = 1, d.VC_Payer_Status_Category_Code = 'A2';

  CALL prc_Claims_Status_From_Rejections(9);
END//

-- Old readers' rejections (RPT-11 by the payer, RPT-05 by the clearinghouse): the message goes to
-- the claim's error log once, the claim is rejected.
CREATE OR REPLACE PROCEDURE prc_InsertRejections()
BEGIN
  UPDATE tbl_Emdeon_837_Claims_details d JOIN Rejections t ON t.ClaimSubmissionNo = d.N_837Det_Id
  SET d.N_Status = 5,
      d.VC_277CA_RPT52_Claim_Status = IF(t.VC_Report_Type = 'RPT-05', 'U', d.VC_277CA_RPT52_Claim_Status),
      d.B_277CA_RPT52_Claim_Status = IF(t.VC_Report_Type = 'RPT-05', 0, d.B_277CA_RPT52_Claim_Status),
      d.VC_277CA_RPT53_Claim_Status = IF(t.VC_Report_Type = 'RPT-05', d.VC_277CA_RPT53_Claim_Status, 'U'),
      d.B_277CA_RPT53_Claim_Status = IF(t.VC_Report_Type = 'RPT-05', d.B_277CA_RPT53_Claim_Status, 0);

  INSERT INTO tbl_Emdeon_ClaimDetail_ErrorLog (N_ClaimDet_Idf, N_Id, VC_Error, VC_LoggedBy, VC_ReportType)
  SELECT d.N_837Det_Id, 0, t.RejectionMessage, t.VC_LoggedBy, t.VC_Report_Type
  FROM Rejections t JOIN tbl_Emdeon_837_Claims_details d ON d.N_837Det_Id = t.ClaimSubmissionNo
  WHERE NOT EXISTS (SELECT 1 FROM tbl_Emdeon_ClaimDetail_ErrorLog e WHERE e.N_ClaimDet_Idf = d.N_837Det_Id
    AND e.VC_ReportType = t.VC_Report_Type AND e.VC_Error <=> t.RejectionMessage);

  CALL prc_Claims_Status_From_Rejections(5);
END//
DELIMITER ;
