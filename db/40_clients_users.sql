-- Login tokens and client lookups (BL UserMaster, BL/DAL Client): tokens and client lookups go through LINQ to SQL on the
-- tables of 01_tables.sql; the client list and the NPI lookup are procedures.

DELIMITER //
-- DAL Client.GetClientList (IsClientCodeExist; the claim page's client list): every client not deleted that
-- has a name (BL decrypts each name it gets).
CREATE OR REPLACE PROCEDURE prc_GetClient_For_ERAReader()
BEGIN
  SELECT N_Client_ID, VC_Client_Name, VC_AX_Client_ID FROM tbl_In_Client
  WHERE IFNULL(B_Is_Deleted, 0) = 0 AND IFNULL(VC_Client_Name, '') <> '' ORDER BY N_Client_ID;
END//

-- DAL Client.GetClientIdNPI: the client whose (encrypted) NPI equals NPI; reads column ClientID.
CREATE OR REPLACE PROCEDURE prc_ClientIDByNPI(IN NPI VARCHAR(100))
BEGIN
  SELECT N_Client_ID AS ClientID FROM tbl_In_Client WHERE VC_NPI = NPI ORDER BY N_Client_ID LIMIT 1;
END//
DELIMITER ;
