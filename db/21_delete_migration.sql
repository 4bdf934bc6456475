-- Delete migration (frmDeleteMigration, BL/DAL DeleteMigration): client list, the deletion queue, the
-- deletion of a client's migrated data and its error log.

-- Clients queued for deletion (prc_InsertDeletedClients); SDT_Deletion_Date keeps whole seconds,
-- so the date the page reads back (column 1) and sends again matches the stored one.
CREATE TABLE IF NOT EXISTS tbl_Deleted_Clients (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  SDT_Deletion_Date DATETIME NULL,
  N_Client_ID INT NULL,
  VC_Client_Code VARCHAR(100) NULL,
  B_Is_Deleted BOOLEAN NULL,
  VC_Deleted_By VARCHAR(100) NULL
);

-- Errors met while queueing (B_Is_Insert = 1) or deleting (0) a client (prc_InsertError).
CREATE TABLE IF NOT EXISTS tbl_Deleted_Clients_Error (
  N_ID INT AUTO_INCREMENT PRIMARY KEY,
  N_Client_ID INT NULL,
  VC_Client_Code VARCHAR(100) NULL,
  SDT_Deletion_Date DATETIME NULL,
  VC_Error LONGTEXT NULL,
  B_Is_Insert BOOLEAN NULL,
  VC_Deleted_By VARCHAR(100) NULL,
  SDT_Created_On DATETIME NULL
);

DELIMITER //
CREATE OR REPLACE PROCEDURE prc_GetClientsList()
BEGIN
  SELECT N_Client_ID AS ClientId, VC_AX_Client_ID AS ClientCode
  FROM tbl_In_Client WHERE IFNULL(B_Is_Deleted, 0) = 0 ORDER BY VC_AX_Client_ID;
END//

CREATE OR REPLACE PROCEDURE prc_InsertDeletedClients(IN prmClientID INT, IN prmClientCode VARCHAR(100),
  IN prmIsDeleted BOOLEAN, IN prmDeletedBy VARCHAR(100), IN DeletionDate DATETIME)
BEGIN
  INSERT INTO tbl_Deleted_Clients (SDT_Deletion_Date, N_Client_ID, VC_Client_Code, B_Is_Deleted, VC_Deleted_By)
  VALUES (DeletionDate, prmClientID, prmClientCode, prmIsDeleted, prmDeletedBy);
END//

-- IsReadyForDeletion = 1: the queued clients not yet deleted, due on or before the date;
-- 0: every deletion queued on that date. Latest first: the page deletes with a client's first row.
CREATE OR REPLACE PROCEDURE prc_GetDeletedClients(IN prmDeletedDate DATE, IN IsReadyForDeletion BOOLEAN)
BEGIN
  SELECT N_ID AS ID, SDT_Deletion_Date AS DeletionDate, N_Client_ID AS ClientID,
    VC_Client_Code AS ClientCode, B_Is_Deleted AS IsDeleted, VC_Deleted_By AS DeletedBy
  FROM tbl_Deleted_Clients
  WHERE (IsReadyForDeletion = 1 AND IFNULL(B_Is_Deleted, 0) = 0 AND DATE(SDT_Deletion_Date) <= prmDeletedDate)
     OR (IFNULL(IsReadyForDeletion, 0) = 0 AND DATE(SDT_Deletion_Date) = prmDeletedDate)
  ORDER BY SDT_Deletion_Date DESC, N_ID DESC;
END//

-- Removes the client's rows from the migration tables, as far as they can be told apart: by
-- ClientID, by the client's patients (N_Patient_ID) or by their chart numbers. Not partial also
-- removes the migrated patients, their insurance rows and the migrated claims. Marks the
-- client's queued deletions up to DeletionDate as done.
CREATE OR REPLACE PROCEDURE prc_DeleteMigration_Client(IN ClientId INT, IN DeletionDate DATETIME, IN IsPartial BOOLEAN)
BEGIN
  CREATE OR REPLACE TEMPORARY TABLE tmp_DeleteMigration_Patients
    SELECT p.N_Patient_ID, p.VC_Chart_Number FROM tbl_Patient p WHERE p.N_Client_IDF = ClientId;
  DELETE FROM tbl_migration_primary_type WHERE N_Patient_ID IN (SELECT t.N_Patient_ID FROM tmp_DeleteMigration_Patients t);
  DELETE FROM tbl_migration_Secondary_type WHERE N_Patient_ID IN (SELECT t.N_Patient_ID FROM tmp_DeleteMigration_Patients t);
  DELETE FROM tbl_migration_Tertiary_type WHERE N_Patient_ID IN (SELECT t.N_Patient_ID FROM tmp_DeleteMigration_Patients t);
  DELETE FROM tbl_migration WHERE Chart_Number IN (SELECT t.VC_Chart_Number FROM tmp_DeleteMigration_Patients t);
  DELETE FROM tbl_Migration_Copy WHERE Chart_Number IN (SELECT t.VC_Chart_Number FROM tmp_DeleteMigration_Patients t);
  DELETE FROM tbl_Migration_Copy_P WHERE Chart_Number IN (SELECT t.VC_Chart_Number FROM tmp_DeleteMigration_Patients t);
  DELETE FROM tbl_Migration_Copy_P_Relation_Case_Num WHERE Chart_Number IN (SELECT t.VC_Chart_Number FROM tmp_DeleteMigration_Patients t);
  DELETE FROM tbl_Migration_Copy_T WHERE Chart_Number IN (SELECT t.VC_Chart_Number FROM tmp_DeleteMigration_Patients t);
  DELETE s FROM tbl_Migration_Summary s WHERE s.ClientID = ClientId;
  DELETE m FROM tbl_Medi_Phy m WHERE m.ClientID = ClientId AND m.MigrationDate IS NOT NULL;
  IF IFNULL(IsPartial, 0) = 0 THEN
    DELETE c FROM tbl_Claims c WHERE c.ClientID = ClientId AND c.MigrationDate IS NOT NULL;
    DELETE i FROM tbl_Patient_Insurance_Info i WHERE i.SDT_Migration_Date IS NOT NULL
      AND i.N_Patient_IDF IN (SELECT t.N_Patient_ID FROM tmp_DeleteMigration_Patients t);
    DELETE p FROM tbl_Patient p WHERE p.N_Client_IDF = ClientId AND p.SDT_Migration_Date IS NOT NULL;
  END IF;
  DROP TEMPORARY TABLE tmp_DeleteMigration_Patients;
  UPDATE tbl_Deleted_Clients d SET d.B_Is_Deleted = 1
  WHERE d.N_Client_ID = ClientId AND d.SDT_Deletion_Date <= DeletionDate AND IFNULL(d.B_Is_Deleted, 0) = 0;
END//

CREATE OR REPLACE PROCEDURE prc_InsertError(IN prmClientID INT, IN deletedDate DATETIME, IN errMsg LONGTEXT,
  IN isInsert BOOLEAN, IN prmClientCode VARCHAR(100), IN prmDeletedBy VARCHAR(100))
BEGIN
  INSERT INTO tbl_Deleted_Clients_Error (N_Client_ID, VC_Client_Code, SDT_Deletion_Date, VC_Error, B_Is_Insert, VC_Deleted_By, SDT_Created_On)
  VALUES (prmClientID, prmClientCode, deletedDate, errMsg, isInsert, prmDeletedBy, NOW());
END//
DELIMITER ;
