-- Segregation (003 frmClaimRequest btnSegregateNonERA, btnSegregate, btnERASegerate(FORIT); BL/DAL
-- Claim837Request / Claim): pending responses (tbl_Emdeon_GetFiles) split into segregated records
-- (tbl_Emdeon_Segregated_Responses) tied to the 837 batch (tbl_Emdeon_837_Claims) and claim
-- (tbl_Emdeon_837_Claims_details) they answer. Tables are in 01_tables.sql.

DELIMITER //
-- Unread responses, oldest first. Type 'ERA': the 835s (and the MCDPRD.ACKN.SN# files the ERA
-- buttons mark read); 'NONERA': all others (MRF reports, 999, 277CA, RPT-00); '': all.
CREATE OR REPLACE PROCEDURE prc_GetPendingEmdeonResponseFiles(IN Type VARCHAR(10))
BEGIN
  SELECT N_Response_Id, VC_Emdeon_Response, VC_File_Name, SDT_Received_On, VC_ReceivedBy, B_Read_Status
  FROM (SELECT g.*, (g.VC_Emdeon_Response LIKE '%ST*835*%' OR g.VC_File_Name LIKE 'MCDPRD.ACKN.SN#%') AS IsERA
        FROM tbl_Emdeon_GetFiles g WHERE g.B_Read_Status = 0) p
  WHERE IFNULL(Type, '') = '' OR (Type = 'ERA' AND IsERA) OR (Type = 'NONERA' AND NOT IsERA)
  ORDER BY N_Response_Id;
END//

-- 837 batches still waiting for their responses: submitted (a tracking number), not closed, not failed.
CREATE OR REPLACE PROCEDURE prc_GetPending837()
BEGIN
  SELECT N_837Cl_Id, N_ISA_Ctrl_Num, N_GS_Ctrl_Num, VC_837, SDT_Submission_Date, VC_SubmittedBy,
         VC_Emdeon_Tracking_Num, B_Status
  FROM tbl_Emdeon_837_Claims
  WHERE B_Status = 0 AND IFNULL(b_Is_Error, 0) = 0 AND IFNULL(VC_Emdeon_Tracking_Num, '') <> ''
  ORDER BY N_837Cl_Id;
END//

-- One segregated record (DAL SaveSegregatedResponseDetails).
CREATE OR REPLACE PROCEDURE prc_InsertInto_tbl_emdeon_segregated_responses(IN N_837Cl_Idf DECIMAL(18,0),
  IN N_Response_Idf DECIMAL(18,0), IN VC_Response LONGTEXT, IN VC_Response_Type VARCHAR(10),
  IN VC_Type_Name VARCHAR(50), IN N_837Det_Idf DECIMAL(18,0), IN B_Read_Status BOOLEAN)
BEGIN
  INSERT INTO tbl_Emdeon_Segregated_Responses (N_837Cl_Idf, N_Response_Idf, VC_Response, VC_Response_Type,
    VC_Type_Name, N_837Det_Idf, B_Read_Status)
  VALUES (IFNULL(N_837Cl_Idf, 0), N_Response_Idf, VC_Response, VC_Response_Type, VC_Type_Name,
    IFNULL(N_837Det_Idf, 0), IFNULL(B_Read_Status, 0));
END//

-- The same for the non-ERA responses (DAL SaveSegregatedResponseDetailsOfNonERA).
CREATE OR REPLACE PROCEDURE prc_I_SegregateResponseOfNonERA(IN N_837Cl_Idf DECIMAL(18,0),
  IN N_Response_Idf DECIMAL(18,0), IN VC_Response LONGTEXT, IN VC_Response_Type VARCHAR(10),
  IN VC_Type_Name VARCHAR(50), IN N_837Det_Idf DECIMAL(18,0), IN B_Read_Status BOOLEAN)
BEGIN
  CALL prc_InsertInto_tbl_emdeon_segregated_responses(N_837Cl_Idf, N_Response_Idf, VC_Response,
    VC_Response_Type, VC_Type_Name, N_837Det_Idf, B_Read_Status);
END//

-- The batch and claim a response answers (DAL Claim.Get837ClaimInfo; columns N_837Cl_Id,
-- N_837Det_Id). Type '999': the batch whose ISA control number the 999 carries (no claim).
-- Otherwise the claim: by its number (ClmSubNo, the part of CLM01 after "Z-") or, without one,
-- by its ST control number (ClmIndex) in the batch; a tracking number ("EP" + the batch's
-- tracking number ...) and a client narrow the match when given.
CREATE OR REPLACE PROCEDURE prc_Get837ClmDetails_ForClmstatusReading(IN EmdeonTracknum VARCHAR(50),
  IN Type VARCHAR(20), IN ClientId DECIMAL(18,0), IN ClmIndex DECIMAL(18,0), IN ClmSubNo DECIMAL(18,0),
  IN N_ISA_Ctrl_Num DECIMAL(18,0))
BEGIN
  IF Type = '999' THEN
    SELECT c.N_837Cl_Id, 0 AS N_837Det_Id FROM tbl_Emdeon_837_Claims c
    WHERE c.N_ISA_Ctrl_Num = N_ISA_Ctrl_Num ORDER BY c.N_837Cl_Id DESC LIMIT 1;
  ELSE
    SELECT c.N_837Cl_Id, d.N_837Det_Id
    FROM tbl_Emdeon_837_Claims c JOIN tbl_Emdeon_837_Claims_details d ON d.N_837_Idf = c.N_837Cl_Id
    WHERE (d.N_837Det_Id = ClmSubNo OR (IFNULL(ClmSubNo, 0) = 0 AND d.N_ST_Ctrl_Num = ClmIndex))
      AND (IFNULL(EmdeonTracknum, '') = ''
           OR (c.VC_Emdeon_Tracking_Num <> '' AND EmdeonTracknum LIKE CONCAT('EP', c.VC_Emdeon_Tracking_Num, '%')))
      AND (IFNULL(ClientId, 0) = 0 OR c.ClientId = ClientId)
    ORDER BY c.N_837Cl_Id DESC LIMIT 1;
  END IF;
END//
DELIMITER ;
