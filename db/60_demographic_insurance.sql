-- Demographics and insurance data (003 Demographic, Insurance): patients and their subscribers, lookups and search,
-- healing-hour appointments; 271 staging and lookups, hospitals, insurance companies.
-- Child records come as XML the way OPENXML reads it: xmlSchema<X> is the row pattern (e.g.
-- '/Insurance/Row'), xmlMap<X> 1 = values in attributes, 2 = in elements, named as the columns.
-- Deletes are soft (B_Is_Deleted / B_Insurance_Is_Deleted), as the lists leave those rows out.

DELIMITER //
-- The rows of an OPENXML-style document into tbl: a row whose primary key is given and > 0 updates
-- that row, any other row is inserted with keyCol = keyVal (when keyVal is given) and the fixed
-- columns/values (constants for NOT NULL columns). Only the columns the row carries are written.
CREATE OR REPLACE PROCEDURE prc_Xml_Rows(IN tbl VARCHAR(64), IN keyCol VARCHAR(64), IN keyVal DECIMAL(18,0),
  IN fixedCols VARCHAR(500), IN fixedVals VARCHAR(500), IN xmlSchema VARCHAR(8000), IN xmlMap INT, IN xmlDoc LONGTEXT)
BEGIN
  DECLARE n INT DEFAULT IF(IFNULL(xmlSchema, '') = '' OR IFNULL(xmlDoc, '') = '', 0,
    ExtractValue(xmlDoc, CONCAT('count(', xmlSchema, ')')));
  DECLARE pk VARCHAR(64) DEFAULT (SELECT c.COLUMN_NAME FROM information_schema.columns c
    WHERE c.TABLE_SCHEMA = DATABASE() AND c.TABLE_NAME = tbl AND c.COLUMN_KEY = 'PRI' LIMIT 1);
  DECLARE names LONGTEXT DEFAULT (SELECT GROUP_CONCAT(c.COLUMN_NAME ORDER BY c.ORDINAL_POSITION) FROM information_schema.columns c
    WHERE c.TABLE_SCHEMA = DATABASE() AND c.TABLE_NAME = tbl AND c.COLUMN_NAME <> pk
      AND NOT (keyVal IS NOT NULL AND c.COLUMN_NAME = keyCol) AND FIND_IN_SET(c.COLUMN_NAME, IFNULL(fixedCols, '')) = 0);
  DECLARE nc INT DEFAULT IFNULL(CHAR_LENGTH(names) - CHAR_LENGTH(REPLACE(names, ',', '')) + 1, 0);
  DECLARE i, k INT DEFAULT 1;
  DECLARE pre VARCHAR(8100);
  DECLARE col VARCHAR(64);
  DECLARE cols, vals, sets, v LONGTEXT;
  SET @xml_doc = xmlDoc, @xml_key = keyVal;
  WHILE i <= n DO
    SET pre = CONCAT(xmlSchema, '[', i, ']/', IF(xmlMap = 2, '', '@'));
    SET @xml_pk = NULLIF(ExtractValue(xmlDoc, CONCAT(pre, pk)), ''), cols = NULL, vals = NULL, sets = NULL, k = 1;
    WHILE k <= nc DO
      SET col = SUBSTRING_INDEX(SUBSTRING_INDEX(names, ',', k), ',', -1);
      IF ExtractValue(xmlDoc, CONCAT('count(', pre, col, ')')) > 0 THEN
        SET v = CONCAT('NULLIF(ExtractValue(@xml_doc, ', QUOTE(CONCAT(pre, col)), '), '''')');
        SET cols = CONCAT_WS(',', cols, CONCAT('`', col, '`')), vals = CONCAT_WS(',', vals, v),
          sets = CONCAT_WS(',', sets, CONCAT('`', col, '` = ', v));
      END IF;
      SET k = k + 1;
    END WHILE;
    IF IFNULL(@xml_pk, 0) > 0 THEN
      SET @xml_sql = IF(sets IS NULL, NULL, CONCAT('UPDATE `', tbl, '` SET ', sets, ' WHERE `', pk, '` = @xml_pk'));
    ELSE
      SET @xml_sql = CONCAT('INSERT INTO `', tbl, '` (', CONCAT_WS(',', IF(keyVal IS NULL, NULL, CONCAT('`', keyCol, '`')),
        NULLIF(fixedCols, ''), cols), ') VALUES (', CONCAT_WS(',', IF(keyVal IS NULL, NULL, '@xml_key'), NULLIF(fixedVals, ''), vals), ')');
    END IF;
    IF @xml_sql IS NOT NULL THEN
      PREPARE s FROM @xml_sql;
      EXECUTE s;
      DEALLOCATE PREPARE s;
    END IF;
    SET i = i + 1;
  END WHILE;
END//

-- A patient's child records (alternate addresses, emergency contacts, employers, other providers,
-- insurance) from the documents prc_I/U_tbl_Patient receive.
CREATE OR REPLACE PROCEDURE prc_Patient_Childs_Xml(IN pid DECIMAL(18,0),
  IN sAlt VARCHAR(8000), IN mAlt INT, IN dAlt LONGTEXT, IN sEmg VARCHAR(8000), IN mEmg INT, IN dEmg LONGTEXT,
  IN sEmp VARCHAR(8000), IN mEmp INT, IN dEmp LONGTEXT, IN sOth VARCHAR(8000), IN mOth INT, IN dOth LONGTEXT,
  IN sIns VARCHAR(8000), IN mIns INT, IN dIns LONGTEXT)
BEGIN
  CALL prc_Xml_Rows('tbl_Patient_Alternate_Location', 'N_Patient_IDF', pid, NULL, NULL, sAlt, mAlt, dAlt);
  CALL prc_Xml_Rows('tbl_Patient_Emergency_Contact_Person', 'N_Patient_IDF', pid, NULL, NULL, sEmg, mEmg, dEmg);
  CALL prc_Xml_Rows('tbl_Patient_Employer_Details', 'N_Patient_IDF', pid, NULL, NULL, sEmp, mEmp, dEmp);
  CALL prc_Xml_Rows('tbl_Patient_Other_Provider_Info', 'N_Patient_IDF', pid, NULL, NULL, sOth, mOth, dOth);
  CALL prc_I_tbl_Patient_Insurance_Info(pid, sIns, mIns, dIns);
END//

-- UpdateApps: the insurance copied onto the patient's appointments (tbl_Appointments_Patient_
-- Insurance_Info, N_Ins_IDF = the patient's insurance row) follows the patient's current rows.
CREATE OR REPLACE PROCEDURE prc_Update_Apps_Insurance(IN pid DECIMAL(18,0))
BEGIN
  UPDATE tbl_Appointments_Patient_Insurance_Info a
    JOIN tbl_Patient_Insurance_Info pi ON pi.N_INS_ID = a.N_Ins_IDF
    JOIN tbl_Patient p ON p.N_Patient_ID = a.N_Patient_IDF
    LEFT JOIN tbl_Insurance i ON i.N_Insurance_ID = pi.N_Insurance_IDF
  SET a.VC_Patient_LN = IFNULL(p.VC_Last_Name, ''), a.VC_Patient_FN = IFNULL(p.VC_First_Name, ''),
    a.VC_Patient_ChartNum = IFNULL(p.VC_Chart_Number, ''), a.VC_Ins_Company = IFNULL(i.VC_Insurance_Company_Name, ''),
    a.VC_Patient_Ins_Type = IFNULL(pi.VC_Insurance_Type, ''), a.VC_Patient_Ins_Policy_Num = IFNULL(pi.VC_Policy_Num, ''),
    a.VC_Insurance_Plan_Type_Name = IFNULL(pi.VC_Insurance_Plan_Type_Name, ''), a.VC_Ins_Group_Num = pi.VC_Group_Num
  WHERE pid IS NULL OR a.N_Patient_IDF = pid;
END//

-- Demographic.InsertPatient: the new patient and its child records; Return = the new N_Patient_ID.
CREATE OR REPLACE PROCEDURE prc_I_tbl_Patient(OUT `Return` INT, IN N_Patient_ID DECIMAL(18,0), IN N_Client_IDF DECIMAL(18,0),
  IN VC_Chart_Number VARCHAR(100), IN VC_Coverage_Status VARCHAR(50), IN VC_First_Name VARCHAR(50), IN VC_Last_Name VARCHAR(50),
  IN VC_Middle_Name VARCHAR(10), IN VC_Suffix_Name VARCHAR(50), IN VC_Gender VARCHAR(20), IN SDT_DOB DATETIME,
  IN VC_SSNumber VARCHAR(50), IN VC_Handicaped VARCHAR(50), IN VC_Handicaped_Note LONGTEXT, IN VC_Student_Status VARCHAR(50),
  IN VC_Marital_Status VARCHAR(50), IN VC_Address_1 VARCHAR(75), IN VC_Address_2 VARCHAR(75), IN VC_Country VARCHAR(30),
  IN VC_PO_Box VARCHAR(50), IN VC_Zip_Code VARCHAR(10), IN VC_State VARCHAR(30), IN VC_City VARCHAR(50),
  IN VC_Phone1 VARCHAR(20), IN VC_Phone_Type1 VARCHAR(15), IN VC_Phone2 VARCHAR(20), IN VC_Phone_Type2 VARCHAR(15),
  IN VC_Phone3 VARCHAR(20), IN VC_Phone_Type3 VARCHAR(15), IN VC_Fax VARCHAR(20), IN VC_Email VARCHAR(100),
  IN VC_Primery_Service_Provider LONGTEXT, IN VC_CreatedBy_IDF VARCHAR(50), IN SD_Created_ON DATETIME,
  IN VC_ModifiedBy_IDF VARCHAR(50), IN SDT_Modified_ON DATETIME, IN VC_School_Name VARCHAR(100), IN VC_Type VARCHAR(50),
  IN VC_Subscriber_Relationship VARCHAR(50), IN N_Subscriber_ID DECIMAL(18,0), IN VC_Subscriber_Relationship2 VARCHAR(50),
  IN N_Subscriber_ID2 DECIMAL(18,0), IN VC_Guardian_Relationship VARCHAR(50), IN N_Guardian_ID DECIMAL(18,0),
  IN SDT_Signature_Date DATETIME, IN RaceId DECIMAL(18,0), IN EthnicityId DECIMAL(18,0), IN LanguageId DECIMAL(18,0),
  IN xmlSchemaAlterAddress VARCHAR(8000), IN xmlMapAlterAddress INT, IN xmlDocAlterAddress LONGTEXT,
  IN xmlSchemaEmergencyContact VARCHAR(8000), IN xmlMapEmergencyContact INT, IN xmlDocEmergencyContact LONGTEXT,
  IN xmlSchemaEmployer VARCHAR(8000), IN xmlMapEmployer INT, IN xmlDocEmployer LONGTEXT,
  IN xmlSchemaOtherProvider VARCHAR(8000), IN xmlMapOtherProvider INT, IN xmlDocOtherProvider LONGTEXT,
  IN xmlSchemaInsurance VARCHAR(8000), IN xmlMapInsurance INT, IN xmlDocInsurance LONGTEXT,
  IN IsInActive BOOLEAN, IN IsIxtavio BOOLEAN)
BEGIN
  INSERT INTO tbl_Patient (N_Patient_ID, N_Client_IDF, VC_Chart_Number, VC_Coverage_Status, VC_First_Name, VC_Last_Name,
    VC_Middle_Name, VC_Suffix_Name, VC_Gender, SDT_DOB, VC_SSNumber, VC_Handicaped, VC_Handicaped_Note, VC_Student_Status,
    VC_Marital_Status, VC_Address_1, VC_Address_2, VC_Country, VC_PO_Box, VC_Zip_Code, VC_State, VC_City, VC_Phone1,
    VC_Phone_Type1, VC_Phone2, VC_Phone_Type2, VC_Phone3, VC_Phone_Type3, VC_Fax, VC_Email, VC_Primery_Service_Provider,
    VC_CreatedBy_IDF, SD_Created_ON, VC_ModifiedBy_IDF, SDT_Modified_ON, VC_School_Name, VC_Type, VC_Subscriber_Relationship,
    N_Subscriber_ID, VC_Subscriber_Relationship2, N_Subscriber_ID2, VC_Guardian_Relationship, N_Guardian_ID,
    SDT_Signature_Date, RaceID, EthnicityID, LanguageID, B_Is_Deleted, B_Is_InActive, B_Is_Ixtavio)
  VALUES (IFNULL(N_Patient_ID, 0), N_Client_IDF, VC_Chart_Number, VC_Coverage_Status, VC_First_Name, VC_Last_Name,
    VC_Middle_Name, VC_Suffix_Name, VC_Gender, SDT_DOB, VC_SSNumber, VC_Handicaped, VC_Handicaped_Note, VC_Student_Status,
    VC_Marital_Status, VC_Address_1, VC_Address_2, VC_Country, VC_PO_Box, VC_Zip_Code, VC_State, VC_City, VC_Phone1,
    VC_Phone_Type1, VC_Phone2, VC_Phone_Type2, VC_Phone3, VC_Phone_Type3, VC_Fax, VC_Email, VC_Primery_Service_Provider,
    VC_CreatedBy_IDF, IFNULL(SD_Created_ON, NOW(3)), VC_ModifiedBy_IDF, SDT_Modified_ON, VC_School_Name, VC_Type,
    VC_Subscriber_Relationship, N_Subscriber_ID, VC_Subscriber_Relationship2, N_Subscriber_ID2, VC_Guardian_Relationship,
    N_Guardian_ID, SDT_Signature_Date, RaceId, EthnicityId, LanguageId, 0, IFNULL(IsInActive, 0), IsIxtavio);
  SET `Return` = @scope_identity;
  CALL prc_Patient_Childs_Xml(`Return`, xmlSchemaAlterAddress, xmlMapAlterAddress, xmlDocAlterAddress,
    xmlSchemaEmergencyContact, xmlMapEmergencyContact, xmlDocEmergencyContact, xmlSchemaEmployer, xmlMapEmployer,
    xmlDocEmployer, xmlSchemaOtherProvider, xmlMapOtherProvider, xmlDocOtherProvider, xmlSchemaInsurance,
    xmlMapInsurance, xmlDocInsurance);
END//

-- Demographic.UpdatePatient: the patient's columns, its child records (rows with their id are
-- updated, rows without are added), its images; UpdateApps refreshes its appointments' insurance.
CREATE OR REPLACE PROCEDURE prc_U_tbl_Patient(IN N_Patient_ID DECIMAL(18,0), IN N_Client_IDF DECIMAL(18,0),
  IN VC_Chart_Number VARCHAR(100), IN VC_Coverage_Status VARCHAR(50), IN VC_First_Name VARCHAR(50), IN VC_Last_Name VARCHAR(50),
  IN VC_Middle_Name VARCHAR(10), IN VC_Suffix_Name VARCHAR(50), IN VC_Gender VARCHAR(20), IN SDT_DOB DATETIME,
  IN VC_SSNumber VARCHAR(50), IN VC_Handicaped VARCHAR(50), IN VC_Handicaped_Note LONGTEXT, IN VC_Student_Status VARCHAR(50),
  IN VC_Marital_Status VARCHAR(50), IN VC_Address_1 VARCHAR(75), IN VC_Address_2 VARCHAR(75), IN VC_Country VARCHAR(30),
  IN VC_PO_Box VARCHAR(50), IN VC_Zip_Code VARCHAR(10), IN VC_State VARCHAR(30), IN VC_City VARCHAR(50),
  IN VC_Phone1 VARCHAR(20), IN VC_Phone_Type1 VARCHAR(15), IN VC_Phone2 VARCHAR(20), IN VC_Phone_Type2 VARCHAR(15),
  IN VC_Phone3 VARCHAR(20), IN VC_Phone_Type3 VARCHAR(15), IN VC_Fax VARCHAR(20), IN VC_Email VARCHAR(100),
  IN VC_Primery_Service_Provider LONGTEXT, IN VC_ModifiedBy_IDF VARCHAR(50), IN SDT_Modified_ON DATETIME,
  IN VC_School_Name VARCHAR(100), IN VC_Type VARCHAR(50), IN VC_Subscriber_Relationship VARCHAR(50),
  IN N_Subscriber_ID DECIMAL(18,0), IN VC_Subscriber_Relationship2 VARCHAR(50), IN N_Subscriber_ID2 DECIMAL(18,0),
  IN VC_Guardian_Relationship VARCHAR(50), IN N_Guardian_ID DECIMAL(18,0), IN SDT_Signature_Date DATETIME,
  IN RaceId DECIMAL(18,0), IN EthnicityId DECIMAL(18,0), IN LanguageId DECIMAL(18,0),
  IN xmlSchemaAlterAddress VARCHAR(8000), IN xmlMapAlterAddress INT, IN xmlDocAlterAddress LONGTEXT,
  IN xmlSchemaEmergencyContact VARCHAR(8000), IN xmlMapEmergencyContact INT, IN xmlDocEmergencyContact LONGTEXT,
  IN xmlSchemaEmployer VARCHAR(8000), IN xmlMapEmployer INT, IN xmlDocEmployer LONGTEXT,
  IN xmlSchemaOtherProvider VARCHAR(8000), IN xmlMapOtherProvider INT, IN xmlDocOtherProvider LONGTEXT,
  IN xmlSchemaInsurance VARCHAR(8000), IN xmlMapInsurance INT, IN xmlDocInsurance LONGTEXT, IN UpdateApps BOOLEAN,
  IN xmlSchemaImages VARCHAR(8000), IN xmlMapImages INT, IN xmlDocImages LONGTEXT, IN IsInActive BOOLEAN)
BEGIN
  UPDATE tbl_Patient p SET p.N_Client_IDF = N_Client_IDF, p.VC_Chart_Number = VC_Chart_Number,
    p.VC_Coverage_Status = VC_Coverage_Status, p.VC_First_Name = VC_First_Name, p.VC_Last_Name = VC_Last_Name,
    p.VC_Middle_Name = VC_Middle_Name, p.VC_Suffix_Name = VC_Suffix_Name, p.VC_Gender = VC_Gender, p.SDT_DOB = SDT_DOB,
    p.VC_SSNumber = VC_SSNumber, p.VC_Handicaped = VC_Handicaped, p.VC_Handicaped_Note = VC_Handicaped_Note,
    p.VC_Student_Status = VC_Student_Status, p.VC_Marital_Status = VC_Marital_Status, p.VC_Address_1 = VC_Address_1,
    p.VC_Address_2 = VC_Address_2, p.VC_Country = VC_Country, p.VC_PO_Box = VC_PO_Box, p.VC_Zip_Code = VC_Zip_Code,
    p.VC_State = VC_State, p.VC_City = VC_City, p.VC_Phone1 = VC_Phone1, p.VC_Phone_Type1 = VC_Phone_Type1,
    p.VC_Phone2 = VC_Phone2, p.VC_Phone_Type2 = VC_Phone_Type2, p.VC_Phone3 = VC_Phone3, p.VC_Phone_Type3 = VC_Phone_Type3,
    p.VC_Fax = VC_Fax, p.VC_Email = VC_Email, p.VC_Primery_Service_Provider = VC_Primery_Service_Provider,
    p.VC_ModifiedBy_IDF = VC_ModifiedBy_IDF, p.SDT_Modified_ON = IFNULL(SDT_Modified_ON, NOW(3)),
    p.VC_School_Name = VC_School_Name, p.VC_Type = VC_Type, p.VC_Subscriber_Relationship = VC_Subscriber_Relationship,
    p.N_Subscriber_ID = N_Subscriber_ID, p.VC_Subscriber_Relationship2 = VC_Subscriber_Relationship2,
    p.N_Subscriber_ID2 = N_Subscriber_ID2, p.VC_Guardian_Relationship = VC_Guardian_Relationship,
    p.N_Guardian_ID = N_Guardian_ID, p.SDT_Signature_Date = SDT_Signature_Date, p.RaceID = RaceId,
    p.EthnicityID = EthnicityId, p.LanguageID = LanguageId, p.B_Is_InActive = IFNULL(IsInActive, 0)
  WHERE p.N_Patient_ID = N_Patient_ID;
  CALL prc_Patient_Childs_Xml(N_Patient_ID, xmlSchemaAlterAddress, xmlMapAlterAddress, xmlDocAlterAddress,
    xmlSchemaEmergencyContact, xmlMapEmergencyContact, xmlDocEmergencyContact, xmlSchemaEmployer, xmlMapEmployer,
    xmlDocEmployer, xmlSchemaOtherProvider, xmlMapOtherProvider, xmlDocOtherProvider, xmlSchemaInsurance,
    xmlMapInsurance, xmlDocInsurance);
  IF IFNULL(xmlSchemaImages, '') <> '' AND IFNULL(xmlDocImages, '') <> '' THEN
    CALL prc_tbl_Patient_Image_Attachments(N_Patient_ID, xmlSchemaImages, xmlMapImages, xmlDocImages);
  END IF;
  IF UpdateApps THEN CALL prc_Update_Apps_Insurance(N_Patient_ID); END IF;
END//

CREATE OR REPLACE PROCEDURE prc_D_tbl_Patient(IN N_Patient_ID DECIMAL(18,0))
BEGIN
  UPDATE tbl_Patient p SET p.B_Is_Deleted = 1 WHERE p.N_Patient_ID = N_Patient_ID;
END//

-- Demographic.UpdatePatientInsurance: insurance rows added to (or, with their id, updated on) the patient.
CREATE OR REPLACE PROCEDURE prc_I_tbl_Patient_Insurance_Info(IN N_Patient_ID DECIMAL(18,0), IN xmlSchemaInsurance VARCHAR(8000),
  IN xmlMapInsurance INT, IN xmlDocInsurance LONGTEXT)
BEGIN
  CALL prc_Xml_Rows('tbl_Patient_Insurance_Info', 'N_Patient_IDF', N_Patient_ID, 'SDT_Modified_ON,B_Is_Deleted,B_InActive',
    'NOW(3),0,0', xmlSchemaInsurance, xmlMapInsurance, xmlDocInsurance);
END//

-- Demographic.UpdatePatientInsuranceOnEdit: the rows carry their N_INS_ID (and N_Patient_IDF when new).
CREATE OR REPLACE PROCEDURE prc_U_Patient_Insurance(IN xmlSchemaInsurance VARCHAR(8000), IN xmlMapInsurance INT,
  IN xmlDocInsurance LONGTEXT, IN UpdateApps BOOLEAN)
BEGIN
  CALL prc_I_tbl_Patient_Insurance_Info(NULL, xmlSchemaInsurance, xmlMapInsurance, xmlDocInsurance);
  IF UpdateApps THEN CALL prc_Update_Apps_Insurance(NULL); END IF;
END//

-- Demographic.UpdateSuscriberInfo: the subscriber's own patient record (N_Patient_ID); the
-- dependant (DependantID) gets it as its subscriber unless it is already its second one.
CREATE OR REPLACE PROCEDURE prc_UpdateSubscriberInfo1(IN N_Patient_ID DECIMAL(18,0), IN VC_Type VARCHAR(50),
  IN VC_Subscriber_Relationship VARCHAR(50), IN VC_Chart_Number VARCHAR(100), IN VC_First_Name VARCHAR(50),
  IN VC_Last_Name VARCHAR(50), IN VC_Middle_Name VARCHAR(10), IN VC_Suffix_Name VARCHAR(50), IN VC_Gender VARCHAR(20),
  IN SDT_DOB DATE, IN VC_SSNumber VARCHAR(50), IN VC_Address_1 VARCHAR(75), IN VC_Address_2 VARCHAR(75),
  IN VC_Country VARCHAR(30), IN VC_Zip_Code VARCHAR(10), IN VC_State VARCHAR(30), IN VC_City VARCHAR(50),
  IN VC_PO_Box VARCHAR(50), IN VC_Phone1 VARCHAR(20), IN VC_Phone_Type1 VARCHAR(15), IN VC_Phone2 VARCHAR(20),
  IN VC_Phone_Type2 VARCHAR(15), IN VC_Phone3 VARCHAR(20), IN VC_Phone_Type3 VARCHAR(15), IN VC_Handicaped VARCHAR(50),
  IN VC_Handicaped_Note LONGTEXT, IN VC_Student_Status VARCHAR(50), IN VC_Marital_Status VARCHAR(50),
  IN VC_Email VARCHAR(100), IN VC_Fax VARCHAR(20), IN VC_Primery_Service_Provider LONGTEXT,
  IN VC_ModifiedBy_IDF VARCHAR(50), IN SDT_Modified_ON DATE, IN N_Client_IDF DECIMAL(18,0),
  IN VC_Coverage_Status VARCHAR(50), IN VC_School_Name VARCHAR(100), IN N_Subscriber_ID DECIMAL(18,0),
  IN N_Subscriber_ID2 DECIMAL(18,0), IN VC_Subscriber_Relationship2 VARCHAR(50), IN VC_Guardian_Relationship VARCHAR(50),
  IN N_Guardian_ID DECIMAL(18,0), IN SDT_Signature_Date DATETIME, IN RaceId DECIMAL(18,0), IN EthnicityId DECIMAL(18,0),
  IN LanguageId DECIMAL(18,0), IN DependantID DECIMAL(18,0))
BEGIN
  UPDATE tbl_Patient p SET p.VC_Type = VC_Type, p.VC_Subscriber_Relationship = VC_Subscriber_Relationship,
    p.VC_Chart_Number = VC_Chart_Number, p.VC_First_Name = VC_First_Name, p.VC_Last_Name = VC_Last_Name,
    p.VC_Middle_Name = VC_Middle_Name, p.VC_Suffix_Name = VC_Suffix_Name, p.VC_Gender = VC_Gender, p.SDT_DOB = SDT_DOB,
    p.VC_SSNumber = VC_SSNumber, p.VC_Address_1 = VC_Address_1, p.VC_Address_2 = VC_Address_2, p.VC_Country = VC_Country,
    p.VC_Zip_Code = VC_Zip_Code, p.VC_State = VC_State, p.VC_City = VC_City, p.VC_PO_Box = VC_PO_Box,
    p.VC_Phone1 = VC_Phone1, p.VC_Phone_Type1 = VC_Phone_Type1, p.VC_Phone2 = VC_Phone2, p.VC_Phone_Type2 = VC_Phone_Type2,
    p.VC_Phone3 = VC_Phone3, p.VC_Phone_Type3 = VC_Phone_Type3, p.VC_Handicaped = VC_Handicaped,
    p.VC_Handicaped_Note = VC_Handicaped_Note, p.VC_Student_Status = VC_Student_Status,
    p.VC_Marital_Status = VC_Marital_Status, p.VC_Email = VC_Email, p.VC_Fax = VC_Fax,
    p.VC_Primery_Service_Provider = VC_Primery_Service_Provider, p.VC_ModifiedBy_IDF = VC_ModifiedBy_IDF,
    p.SDT_Modified_ON = SDT_Modified_ON, p.N_Client_IDF = N_Client_IDF, p.VC_Coverage_Status = VC_Coverage_Status,
    p.VC_School_Name = VC_School_Name, p.N_Subscriber_ID = NULLIF(N_Subscriber_ID, 0),
    p.N_Subscriber_ID2 = NULLIF(N_Subscriber_ID2, 0), p.VC_Subscriber_Relationship2 = VC_Subscriber_Relationship2,
    p.VC_Guardian_Relationship = VC_Guardian_Relationship, p.N_Guardian_ID = NULLIF(N_Guardian_ID, 0),
    p.SDT_Signature_Date = SDT_Signature_Date, p.RaceID = NULLIF(RaceId, 0), p.EthnicityID = NULLIF(EthnicityId, 0),
    p.LanguageID = NULLIF(LanguageId, 0)
  WHERE p.N_Patient_ID = N_Patient_ID;
  UPDATE tbl_Patient d SET d.N_Subscriber_ID = N_Patient_ID
  WHERE d.N_Patient_ID = DependantID AND IFNULL(d.N_Subscriber_ID2, 0) <> N_Patient_ID;
END//

-- The patient's subscribers (first, second) and guardian with their details.
CREATE OR REPLACE PROCEDURE prc_GetUpdatedSubscriber(IN prmPatID INT)
BEGIN
  SELECT s.*, x.Relationship, x.Kind FROM (
      SELECT p.N_Subscriber_ID AS SubID, p.VC_Subscriber_Relationship AS Relationship, 'Subscriber' AS Kind, 1 AS Ord
      FROM tbl_Patient p WHERE p.N_Patient_ID = prmPatID
      UNION ALL SELECT p.N_Subscriber_ID2, p.VC_Subscriber_Relationship2, 'Subscriber2', 2 FROM tbl_Patient p WHERE p.N_Patient_ID = prmPatID
      UNION ALL SELECT p.N_Guardian_ID, p.VC_Guardian_Relationship, 'Guardian', 3 FROM tbl_Patient p WHERE p.N_Patient_ID = prmPatID) x
    JOIN tbl_Patient s ON s.N_Patient_ID = x.SubID
  ORDER BY x.Ord;
END//

-- How the subscriber stands to the patient (as first or second subscriber, or guardian).
CREATE OR REPLACE PROCEDURE prc_GetSubscriberRelationship(IN prmPatID INT, IN prmSubscriberID INT)
BEGIN
  SELECT CASE prmSubscriberID WHEN p.N_Subscriber_ID THEN p.VC_Subscriber_Relationship
      WHEN p.N_Subscriber_ID2 THEN p.VC_Subscriber_Relationship2 WHEN p.N_Guardian_ID THEN p.VC_Guardian_Relationship END
      AS VC_Relationship, p.N_Patient_ID, prmSubscriberID AS N_Subscriber_ID
  FROM tbl_Patient p WHERE p.N_Patient_ID = prmPatID;
END//
DELIMITER ;

-- The patient list columns (prc_S_tbl_PatientResult) that the lookups share.
CREATE OR REPLACE VIEW vw_Patient_List AS
SELECT dbo.mssql_bit(0) AS inv_bool, p.N_Patient_ID,
  CONCAT(IFNULL(p.VC_Last_Name, ''), ', ', IFNULL(p.VC_First_Name, ''), IF(IFNULL(p.VC_Middle_Name, '') = '', '', CONCAT(' ', p.VC_Middle_Name))) AS PNAME,
  CONCAT(TIMESTAMPDIFF(YEAR, p.SDT_DOB, CURDATE()), ' Years') AS Age, p.VC_First_Name, p.VC_Last_Name, p.VC_Middle_Name,
  p.VC_Suffix_Name, p.VC_Gender, p.SDT_DOB, DATE_FORMAT(p.SDT_DOB, '%m/%d/%Y') AS PSDT_DOB, p.VC_SSNumber, p.VC_Address_1,
  p.VC_Zip_Code, p.VC_Country, p.VC_State, p.VC_City, p.VC_Phone1, p.VC_Email, p.N_Client_IDF,
  c.VC_Client_Name, p.VC_Chart_Number, p.VC_Type, p.B_Is_InActive, p.B_Is_Deleted
FROM tbl_Patient p LEFT JOIN tbl_In_Client c ON c.N_Client_ID = p.N_Client_IDF;

-- Appointments with the patient columns (prc_S_Healing_HourResult); STIME/ETIME the date with
-- the start/end time ('hh:mm AM' or 'HH:mm').
CREATE OR REPLACE VIEW vw_Patient_Appointment AS
SELECT v.inv_bool, v.N_Patient_ID, v.PNAME, v.Age, v.VC_First_Name, v.VC_Last_Name, v.VC_Middle_Name, v.VC_Suffix_Name,
  v.VC_Gender, v.SDT_DOB, v.VC_SSNumber, v.VC_Address_1, v.VC_Zip_Code, v.VC_Country, v.VC_State, v.VC_City, v.VC_Phone1,
  v.VC_Email, v.N_Client_IDF, v.VC_Client_Name, v.VC_Chart_Number, a.N_Patient_App_ID, a.SDT_Patient_App_Date,
  a.VC_Patient_App_S_Time, a.VC_Patient_App_E_Time, a.VC_Patient_App_Reason, a.VC_Patient_App_Comment, a.VC_Provider_Name,
  a.SDT_Initial_Date, a.VC_Initial_Type, a.VC_Visit_Type,
  TIMESTAMP(DATE(a.SDT_Patient_App_Date), COALESCE(STR_TO_DATE(a.VC_Patient_App_S_Time, '%h:%i %p'), STR_TO_DATE(a.VC_Patient_App_S_Time, '%H:%i'))) AS STIME,
  TIMESTAMP(DATE(a.SDT_Patient_App_Date), COALESCE(STR_TO_DATE(a.VC_Patient_App_E_Time, '%h:%i %p'), STR_TO_DATE(a.VC_Patient_App_E_Time, '%H:%i'))) AS ETIME,
  CONCAT(IFNULL(a.VC_Patient_App_S_Time, ''), ' - ', IFNULL(a.VC_Patient_App_E_Time, '')) AS APP_TIME_GROUP
FROM tbl_Patient_Appointment a JOIN vw_Patient_List v ON v.N_Patient_ID = a.N_Patient_IDF
WHERE IFNULL(a.B_App_Is_Deleted, 0) = 0 AND IFNULL(v.B_Is_Deleted, 0) = 0;

DELIMITER //
-- Demographic.GetPatientInfo: the client's patients by name.
CREATE OR REPLACE PROCEDURE prc_S_tbl_Patient(IN N_Client_IDF DECIMAL(18,0))
BEGIN
  SELECT v.inv_bool, v.N_Patient_ID, v.PNAME, v.Age, v.VC_First_Name, v.VC_Last_Name, v.VC_Middle_Name, v.VC_Suffix_Name,
    v.VC_Gender, v.SDT_DOB, v.PSDT_DOB, v.VC_SSNumber, v.VC_Address_1, v.VC_Zip_Code, v.VC_Country, v.VC_State, v.VC_City,
    v.VC_Phone1, v.VC_Email, v.N_Client_IDF, v.VC_Client_Name, v.VC_Chart_Number
  FROM vw_Patient_List v WHERE v.N_Client_IDF = N_Client_IDF AND IFNULL(v.B_Is_Deleted, 0) = 0
  ORDER BY v.PNAME, v.N_Patient_ID;
END//

-- Demographic.GetSearchPatientInfo: the client's patients meeting the condition `Where` (SQL on
-- the prc_S_tbl_Patient columns, may be empty); Mode, unless empty or 'ALL', is the record type
-- (VC_Type: Patient, Subscriber, Guardian).
CREATE OR REPLACE PROCEDURE prc_S_tbl_Patient_Search(IN N_Client_IDF DECIMAL(18,0), IN `Where` VARCHAR(1000), IN `Mode` VARCHAR(50))
BEGIN
  SET @s_client = N_Client_IDF, @s_mode = IF(IFNULL(`Mode`, '') IN ('', 'ALL'), NULL, `Mode`);
  SET @s_sql = CONCAT('SELECT v.inv_bool, v.N_Patient_ID, v.PNAME, v.Age, v.VC_First_Name, v.VC_Last_Name, v.VC_Middle_Name, ',
    'v.VC_Suffix_Name, v.VC_Gender, v.SDT_DOB, v.PSDT_DOB, v.VC_SSNumber, v.VC_Address_1, v.VC_Zip_Code, v.VC_Country, ',
    'v.VC_State, v.VC_City, v.VC_Phone1, v.VC_Email, v.N_Client_IDF, v.VC_Client_Name, v.VC_Chart_Number, v.VC_Type ',
    'FROM vw_Patient_List v WHERE v.N_Client_IDF = ? AND IFNULL(v.B_Is_Deleted, 0) = 0 AND (? IS NULL OR v.VC_Type = ?)',
    IF(IFNULL(`Where`, '') = '', '', CONCAT(' AND (', `Where`, ')')), ' ORDER BY v.PNAME, v.N_Patient_ID');
  PREPARE s FROM @s_sql;
  EXECUTE s USING @s_client, @s_mode, @s_mode;
  DEALLOCATE PREPARE s;
END//

-- Demographic.GetPatientChild, one set per type: P the patient (with its subscribers' and
-- guardian's names), AL alternate addresses, EC emergency contacts, EM employers, OP other
-- providers, IN insurance (not deleted, with the company), IM images.
CREATE OR REPLACE PROCEDURE prc_S_tbl_Patient_Childs1(IN `type` VARCHAR(10), IN N_Patient_ID DECIMAL(18,0))
BEGIN
  CASE `type`
    WHEN 'P' THEN
      SELECT p.N_Patient_ID, p.VC_First_Name, p.VC_Last_Name, p.VC_Middle_Name, p.VC_Suffix_Name, p.VC_Gender,
        DATE_FORMAT(p.SDT_DOB, '%m/%d/%Y') AS SDT_DOB, p.VC_SSNumber, p.VC_Handicaped, p.VC_Handicaped_Note,
        p.VC_Student_Status, p.VC_Marital_Status, p.VC_Address_1, p.VC_Address_2, p.VC_Country, p.VC_PO_Box, p.VC_Zip_Code,
        p.VC_State, p.VC_City, p.VC_Phone1, p.VC_Phone_Type1, p.VC_Phone2, p.VC_Phone_Type2, p.VC_Phone3, p.VC_Phone_Type3,
        p.VC_Fax, p.VC_Email, p.VC_Primery_Service_Provider, p.VC_CreatedBy_IDF, p.SD_Created_ON,
        DATE_FORMAT(p.SD_Created_ON, '%m/%d/%Y') AS Created_Date, p.VC_ModifiedBy_IDF, p.SDT_Modified_ON,
        DATE_FORMAT(p.SDT_Modified_ON, '%m/%d/%Y') AS Modified_Date,
        (SELECT CONCAT_WS(' ', u.VC_First_Name, u.VC_Last_Name) FROM tbl_User_Master u WHERE u.VC_Login_ID = p.VC_CreatedBy_IDF LIMIT 1) AS CreatedBy_Name,
        (SELECT CONCAT_WS(' ', u.VC_First_Name, u.VC_Last_Name) FROM tbl_User_Master u WHERE u.VC_Login_ID = p.VC_ModifiedBy_IDF LIMIT 1) AS ModifiedBy_Name,
        p.N_Client_IDF, c.VC_Client_Name, p.VC_Chart_Number, p.VC_Coverage_Status, p.VC_School_Name, p.VC_Type,
        p.VC_Subscriber_Relationship, p.N_Subscriber_ID, CONCAT_WS(', ', s1.VC_Last_Name, s1.VC_First_Name) AS VC_Subscriber_Name,
        s1.VC_Chart_Number AS VC_Subscriber_Chart_Num, p.VC_Subscriber_Relationship2, p.N_Subscriber_ID2,
        CONCAT_WS(', ', s2.VC_Last_Name, s2.VC_First_Name) AS VC_Subscriber_Name2, s2.VC_Chart_Number AS VC_Subscriber_Chart_Num2,
        p.VC_Guardian_Relationship, p.N_Guardian_ID, CONCAT_WS(', ', g.VC_Last_Name, g.VC_First_Name) AS VC_Guardian_Name,
        p.SDT_Signature_Date, p.RaceID, p.EthnicityID, p.LanguageID, p.B_Is_InActive, p.B_Is_Ixtavio, p.B_Is_Deleted
      FROM tbl_Patient p LEFT JOIN tbl_In_Client c ON c.N_Client_ID = p.N_Client_IDF
        LEFT JOIN tbl_Patient s1 ON s1.N_Patient_ID = p.N_Subscriber_ID LEFT JOIN tbl_Patient s2 ON s2.N_Patient_ID = p.N_Subscriber_ID2
        LEFT JOIN tbl_Patient g ON g.N_Patient_ID = p.N_Guardian_ID
      WHERE p.N_Patient_ID = N_Patient_ID;
    WHEN 'AL' THEN SELECT x.* FROM tbl_Patient_Alternate_Location x WHERE x.N_Patient_IDF = N_Patient_ID ORDER BY x.N_ALOC_ID;
    WHEN 'EC' THEN SELECT x.* FROM tbl_Patient_Emergency_Contact_Person x WHERE x.N_Patient_IDF = N_Patient_ID ORDER BY x.N_EMG_ID;
    WHEN 'EM' THEN SELECT x.* FROM tbl_Patient_Employer_Details x WHERE x.N_Patient_IDF = N_Patient_ID ORDER BY x.N_EMP_ID;
    WHEN 'OP' THEN SELECT x.* FROM tbl_Patient_Other_Provider_Info x WHERE x.N_Patient_IDF = N_Patient_ID ORDER BY x.N_PRO_ID;
    WHEN 'IN' THEN
      SELECT x.*, i.VC_Insurance_Company_Name FROM tbl_Patient_Insurance_Info x
        LEFT JOIN tbl_Insurance i ON i.N_Insurance_ID = x.N_Insurance_IDF
      WHERE x.N_Patient_IDF = N_Patient_ID AND x.B_Is_Deleted = 0 ORDER BY x.N_INS_ID;
    WHEN 'IM' THEN SELECT x.* FROM tbl_Patient_Image_Attachments x WHERE x.N_Patient_IDF = N_Patient_ID ORDER BY x.N_Img_ID;
    ELSE SELECT NULL AS N_Patient_ID FROM DUAL WHERE FALSE;
  END CASE;
END//

-- Demographic.GetDashBoardList for the client: P its latest patients, A today's appointments,
-- E its latest 271s (20 rows each).
CREATE OR REPLACE PROCEDURE prc_DashBoard(IN `type` VARCHAR(10), IN N_Client_IDF DECIMAL(18,0))
BEGIN
  CASE `type`
    WHEN 'P' THEN
      SELECT v.N_Patient_ID, v.PNAME, v.VC_Chart_Number, v.PSDT_DOB, v.VC_Phone1 FROM vw_Patient_List v
      WHERE v.N_Client_IDF = N_Client_IDF AND IFNULL(v.B_Is_Deleted, 0) = 0 ORDER BY v.N_Patient_ID DESC LIMIT 20;
    WHEN 'A' THEN
      SELECT a.N_Patient_App_ID, a.N_Patient_ID, a.PNAME, a.VC_Chart_Number, a.APP_TIME_GROUP, a.VC_Provider_Name
      FROM vw_Patient_Appointment a WHERE a.N_Client_IDF = N_Client_IDF AND DATE(a.SDT_Patient_App_Date) = CURDATE()
      ORDER BY a.STIME LIMIT 20;
    ELSE
      SELECT t.N_ID, t.N_Patient_IDF, t.VC_Chart_Number, t.SDT_CreatedBy_Date, t.VC_UID FROM tbl_271 t
      WHERE t.N_Client_IDF = N_Client_IDF ORDER BY t.N_ID DESC LIMIT 20;
  END CASE;
END//

-- Demographic.GetHealingHourInfo: the client's appointments on the day, by start time.
CREATE OR REPLACE PROCEDURE prc_S_Healing_Hour(IN N_Client_IDF DECIMAL(18,0), IN SDT_Patient_App_Date DATETIME)
BEGIN
  SELECT a.* FROM vw_Patient_Appointment a
  WHERE a.N_Client_IDF = N_Client_IDF AND DATE(a.SDT_Patient_App_Date) = DATE(SDT_Patient_App_Date)
  ORDER BY a.STIME, a.N_Patient_App_ID;
END//

CREATE OR REPLACE PROCEDURE prc_S_Healing_Hour_Count(IN N_Client_IDF DECIMAL(18,0), IN SDT_Patient_App_Date DATETIME)
BEGIN
  SELECT CAST(COUNT(*) AS SIGNED) AS `ROW_COUNT` FROM vw_Patient_Appointment a
  WHERE a.N_Client_IDF = N_Client_IDF AND DATE(a.SDT_Patient_App_Date) = DATE(SDT_Patient_App_Date);
END//

-- Demographic.GetMonthlyAppDate: every day from startdate to enddate.
CREATE OR REPLACE PROCEDURE prc_Insert_Date(IN startdate DATETIME, IN enddate DATETIME)
BEGIN
  SELECT DATE_ADD(DATE(startdate), INTERVAL s.seq DAY) AS SDT_Date
  FROM seq_0_to_3660 s WHERE DATE_ADD(DATE(startdate), INTERVAL s.seq DAY) <= DATE(enddate) ORDER BY s.seq;
END//

-- Demographic.GetPatientAppointmentInfo: as prc_S_Healing_Hour, with the condition WhereClause
-- (SQL on those columns, may be empty).
CREATE OR REPLACE PROCEDURE prc_S_tbl_Patient_Appointment_Healing(IN N_Client_IDF DECIMAL(18,0), IN SDT_Patient_App_Date DATETIME,
  IN WhereClause VARCHAR(500))
BEGIN
  SET @h_client = N_Client_IDF, @h_date = SDT_Patient_App_Date;
  SET @h_sql = CONCAT('SELECT a.inv_bool, a.N_Patient_ID, a.PNAME, a.Age, a.VC_First_Name, a.VC_Last_Name, a.VC_Middle_Name, ',
    'a.VC_Suffix_Name, a.VC_Gender, a.SDT_DOB, a.VC_SSNumber, a.VC_Address_1, a.VC_Zip_Code, a.VC_Country, a.VC_State, ',
    'a.VC_City, a.VC_Phone1, a.VC_Email, a.N_Client_IDF, a.VC_Client_Name, a.VC_Chart_Number, a.N_Patient_App_ID, ',
    'a.SDT_Patient_App_Date, a.VC_Patient_App_S_Time, a.VC_Patient_App_E_Time, a.VC_Patient_App_Reason, ',
    'a.VC_Patient_App_Comment, a.VC_Provider_Name, a.SDT_Initial_Date, a.VC_Initial_Type, a.VC_Visit_Type, a.STIME, a.ETIME ',
    'FROM vw_Patient_Appointment a WHERE a.N_Client_IDF = ? AND DATE(a.SDT_Patient_App_Date) = DATE(?)',
    IF(IFNULL(WhereClause, '') = '', '', CONCAT(' AND (', WhereClause, ')')), ' ORDER BY a.STIME, a.N_Patient_App_ID');
  PREPARE s FROM @h_sql;
  EXECUTE s USING @h_client, @h_date;
  DEALLOCATE PREPARE s;
END//

-- Demographic.GetPatientAppointmentDetailInfo: the patient's appointments, latest first, with their
-- number (TOTALAPP) and each one's previous appointment date (PREVAPPDATE).
CREATE OR REPLACE PROCEDURE prc_S_tbl_Patient_Appointment_Healing_Detail(IN N_Patient_ID DECIMAL(18,0))
BEGIN
  SELECT a.inv_bool, a.N_Patient_ID, a.PNAME, a.Age, a.VC_First_Name, a.VC_Last_Name, a.VC_Middle_Name, a.VC_Suffix_Name,
    a.VC_Gender, DATE_FORMAT(a.SDT_DOB, '%m/%d/%Y') AS SDT_DOB, a.VC_SSNumber, a.VC_Address_1, a.VC_Zip_Code, a.VC_Country,
    a.VC_State, a.VC_City, a.VC_Phone1, a.VC_Email, a.N_Client_IDF, a.VC_Client_Name, a.VC_Chart_Number,
    a.N_Patient_App_ID, a.SDT_Patient_App_Date, a.VC_Patient_App_S_Time, a.VC_Patient_App_E_Time, a.VC_Patient_App_Reason,
    a.VC_Patient_App_Comment, a.VC_Provider_Name,
    CAST((SELECT COUNT(*) FROM vw_Patient_Appointment t WHERE t.N_Patient_ID = a.N_Patient_ID) AS CHAR) AS TOTALAPP,
    DATE_FORMAT((SELECT MAX(t.SDT_Patient_App_Date) FROM vw_Patient_Appointment t WHERE t.N_Patient_ID = a.N_Patient_ID
      AND t.SDT_Patient_App_Date < a.SDT_Patient_App_Date), '%m/%d/%Y') AS PREVAPPDATE
  FROM vw_Patient_Appointment a WHERE a.N_Patient_ID = N_Patient_ID
  ORDER BY a.STIME DESC, a.N_Patient_App_ID DESC;
END//

-- ---------------------------------------------------------------------------------- Insurance: 271s
-- Insurance.Insert271: the 271 (VC_Name) received for the 270 (VC_270); Return = its N_ID.
CREATE OR REPLACE PROCEDURE prc_I_tbl_271(OUT `Return` INT, IN VC_Name LONGTEXT, IN N_Client_IDF DECIMAL(18,0),
  IN VC_UID VARCHAR(50), IN VC_270 LONGTEXT, IN N_Patient_IDF DECIMAL(18,0))
BEGIN
  INSERT INTO tbl_271 (VC_Name, N_Client_IDF, SDT_CreatedBy_Date, VC_UID, VC_270, N_Patient_IDF, VC_Chart_Number)
  VALUES (VC_Name, N_Client_IDF, NOW(3), VC_UID, VC_270, N_Patient_IDF,
    (SELECT p.VC_Chart_Number FROM tbl_Patient p WHERE p.N_Patient_ID = N_Patient_IDF));
  SET `Return` = @scope_identity;
END//

-- Element n of an X12 segment whose elements are separated by '*' (NULL when absent or empty).
CREATE OR REPLACE FUNCTION fn_X12_Element(seg LONGTEXT, n INT) RETURNS LONGTEXT DETERMINISTIC
  RETURN IF(CHAR_LENGTH(seg) - CHAR_LENGTH(REPLACE(seg, '*', '')) < n, NULL,
    NULLIF(SUBSTRING_INDEX(SUBSTRING_INDEX(seg, '*', n + 1), '*', -1), ''))//

-- Insurance.Insert271Temp: the 271 with N_ID = ID staged for the user, replacing what the user had
-- staged: one tbl_271_Temp row per segment (elements separated by '*'), one tbl_271_EB row per
-- EB segment with the first REF, DTP, MSG and III of its loop.
CREATE OR REPLACE PROCEDURE prc_Insert_271_Temp(IN ID DECIMAL(18,0), IN VC_User_ID VARCHAR(200))
BEGIN
  DECLARE txt LONGTEXT DEFAULT (SELECT REPLACE(REPLACE(t.VC_Name, CHAR(13), ''), CHAR(10), '') FROM tbl_271 t WHERE t.N_ID = ID);
  DECLARE sep CHAR(1) DEFAULT IF(txt LIKE 'ISA%', SUBSTRING(txt, 4, 1), '*');
  DECLARE term CHAR(1) DEFAULT IF(txt LIKE 'ISA%', SUBSTRING(txt, 106, 1), '~');
  DECLARE pos INT DEFAULT 1;
  DECLARE nxt INT;
  DECLARE seg LONGTEXT;
  DECLARE eb DECIMAL(18,0) DEFAULT NULL;
  DELETE FROM tbl_271_Temp WHERE tbl_271_Temp.VC_User_ID = VC_User_ID;
  DELETE FROM tbl_271_EB WHERE tbl_271_EB.VC_User_ID = VC_User_ID;
  WHILE pos <= CHAR_LENGTH(IFNULL(txt, '')) DO
    SET nxt = LOCATE(term, txt, pos);
    IF nxt = 0 THEN SET nxt = CHAR_LENGTH(txt) + 1; END IF;
    SET seg = TRIM(REPLACE(SUBSTRING(txt, pos, nxt - pos), sep, '*'));
    SET pos = nxt + 1;
    IF seg <> '' THEN
      INSERT INTO tbl_271_Temp (VC_Value, VC_User_ID) VALUES (seg, VC_User_ID);
      IF seg LIKE 'EB*%' THEN
        INSERT INTO tbl_271_EB (EB_01, EB_02, EB_03, EB_04, EB_05, EB_06, EB_07, EB_08, EB_09, EB_10, EB_11, EB_12, EB_13, VC_User_ID)
        VALUES (fn_X12_Element(seg, 1), fn_X12_Element(seg, 2), fn_X12_Element(seg, 3), fn_X12_Element(seg, 4),
          fn_X12_Element(seg, 5), fn_X12_Element(seg, 6), fn_X12_Element(seg, 7), fn_X12_Element(seg, 8),
          fn_X12_Element(seg, 9), fn_X12_Element(seg, 10), fn_X12_Element(seg, 11), fn_X12_Element(seg, 12),
          fn_X12_Element(seg, 13), VC_User_ID);
        SET eb = @scope_identity;
      ELSEIF seg LIKE 'LS*%' OR seg LIKE 'HL*%' OR seg LIKE 'NM1*%' OR seg LIKE 'SE*%' THEN
        SET eb = NULL;
      ELSEIF eb IS NOT NULL AND seg LIKE 'REF*%' THEN
        UPDATE tbl_271_EB e SET e.REF_01 = fn_X12_Element(seg, 1), e.REF_02 = fn_X12_Element(seg, 2), e.REF_03 = fn_X12_Element(seg, 3)
        WHERE e.N_ID = eb AND e.REF_01 IS NULL;
      ELSEIF eb IS NOT NULL AND seg LIKE 'DTP*%' THEN
        UPDATE tbl_271_EB e SET e.DTP_01 = fn_X12_Element(seg, 1), e.DTP_02 = fn_X12_Element(seg, 2), e.DTP_03 = fn_X12_Element(seg, 3)
        WHERE e.N_ID = eb AND e.DTP_01 IS NULL;
      ELSEIF eb IS NOT NULL AND seg LIKE 'MSG*%' THEN
        UPDATE tbl_271_EB e SET e.MSG_01 = fn_X12_Element(seg, 1) WHERE e.N_ID = eb AND e.MSG_01 IS NULL;
      ELSEIF eb IS NOT NULL AND seg LIKE 'III*%' THEN
        UPDATE tbl_271_EB e SET e.III_01 = fn_X12_Element(seg, 1), e.III_02 = fn_X12_Element(seg, 2)
        WHERE e.N_ID = eb AND e.III_01 IS NULL;
      END IF;
    END IF;
  END WHILE;
END//

CREATE OR REPLACE PROCEDURE prc_truncate_271_Temp()
BEGIN
  DELETE FROM tbl_271_Temp;
  DELETE FROM tbl_271_EB;
END//

DELIMITER ;

-- The staged EB rows with the meaning of EB01 (tbl_EB_Master) and of the first EB03 service type
-- (tbl_Service_Master), EB07 (the amount) as a number; Get271EB and Get271EB01 share them.
CREATE OR REPLACE VIEW vw_271_EB AS
SELECT (SELECT m.VC_EB_Type FROM tbl_EB_Master m WHERE m.VC_EB_Code = e.EB_01 LIMIT 1) AS VC_EB_Type,
  (SELECT m.VC_Service_Type FROM tbl_Service_Master m WHERE m.VC_Service_Code = SUBSTRING_INDEX(e.EB_03, '^', 1) LIMIT 1) AS VC_Service_Type,
  e.N_ID, e.EB_01, e.EB_02, e.EB_03, e.EB_04, e.EB_05, e.EB_06, CAST(e.EB_07 AS DECIMAL(12,2)) AS EB_07, e.EB_08, e.EB_09,
  e.EB_10, e.EB_11, e.EB_12, e.EB_13, e.REF_01, e.REF_02, e.REF_03, e.DTP_01, e.DTP_02, e.DTP_03, e.MSG_01, e.III_01, e.III_02,
  e.VC_User_ID
FROM tbl_271_EB e;

DELIMITER //
-- Insurance.Get271EB: the user's staged EB rows (vw_271_EB) with the meaning of the III industry
-- code (tbl_Industry_Codes); Type, unless empty or 'ALL', keeps the rows whose EB03 holds that service type.
CREATE OR REPLACE PROCEDURE prc_Select_271(IN VC_User_ID VARCHAR(200), IN `Type` VARCHAR(50))
BEGIN
  SELECT e.VC_EB_Type, e.VC_Service_Type, e.EB_01, e.EB_02, e.EB_03, e.EB_04, e.EB_05, e.EB_06, e.EB_07, e.EB_08, e.EB_09,
    e.EB_10, e.EB_11, e.EB_12, e.EB_13, e.REF_01, e.REF_02, e.REF_03, e.DTP_01, e.DTP_02, e.DTP_03, e.MSG_01, e.III_01,
    (SELECT m.VC_Ind_Name FROM tbl_Industry_Codes m WHERE CAST(m.N_Ind_Code AS CHAR) = e.III_02 LIMIT 1) AS VC_Ind_Name, e.VC_User_ID
  FROM vw_271_EB e
  WHERE e.VC_User_ID = VC_User_ID AND (IFNULL(`Type`, '') IN ('', 'ALL') OR FIND_IN_SET(`Type`, REPLACE(e.EB_03, '^', ',')) > 0)
  ORDER BY e.N_ID;
END//

-- Insurance.Get271EB01: the user's staged EB rows (vw_271_EB) whose EB01 (eligibility or benefit code) is Type.
CREATE OR REPLACE PROCEDURE prc_Select_271_EB01(IN VC_User_ID VARCHAR(200), IN `Type` VARCHAR(50))
BEGIN
  SELECT e.VC_EB_Type, e.VC_Service_Type, e.EB_01, e.EB_02, e.EB_03, e.EB_04, e.EB_05, e.EB_06, e.EB_07, e.EB_08, e.EB_09,
    e.EB_10, e.EB_11, e.EB_12, e.EB_13, e.REF_01, e.REF_02, e.REF_03, e.DTP_01, e.DTP_02, e.DTP_03, e.MSG_01, e.VC_User_ID
  FROM vw_271_EB e WHERE e.VC_User_ID = VC_User_ID AND e.EB_01 = `Type` ORDER BY e.N_ID;
END//

-- Insurance.Get271LS: the user's staged segments inside LS ... LE loops.
CREATE OR REPLACE PROCEDURE prc_Select_271_LS(IN VC_User_ID VARCHAR(200))
BEGIN
  SELECT t.N_ID, t.VC_Value, t.VC_User_ID FROM tbl_271_Temp t
  WHERE t.VC_User_ID = VC_User_ID AND t.VC_Value NOT LIKE 'LE*%' AND t.VC_Value NOT LIKE 'LS*%'
    AND (SELECT b.VC_Value FROM tbl_271_Temp b WHERE b.VC_User_ID = t.VC_User_ID AND b.N_ID < t.N_ID
         AND (b.VC_Value LIKE 'LS*%' OR b.VC_Value LIKE 'LE*%') ORDER BY b.N_ID DESC LIMIT 1) LIKE 'LS*%'
  ORDER BY t.N_ID;
END//

-- Insurance.Get271subREF / Get271DeptREF: the REF segments of the subscriber (NM1*IL) or of the
-- dependent (NM1*03) name loop.
CREATE OR REPLACE PROCEDURE prc_Select_271_Name_REF(IN VC_User_ID VARCHAR(200), IN nm1 VARCHAR(10))
BEGIN
  SELECT t.N_ID, t.VC_Value, t.VC_User_ID FROM tbl_271_Temp t
  WHERE t.VC_User_ID = VC_User_ID AND t.VC_Value LIKE 'REF*%'
    AND (SELECT b.VC_Value FROM tbl_271_Temp b WHERE b.VC_User_ID = t.VC_User_ID AND b.N_ID < t.N_ID
         AND (b.VC_Value LIKE 'NM1*%' OR b.VC_Value LIKE 'EB*%' OR b.VC_Value LIKE 'HL*%') ORDER BY b.N_ID DESC LIMIT 1)
        LIKE CONCAT('NM1*', nm1, '*%')
  ORDER BY t.N_ID;
END//

CREATE OR REPLACE PROCEDURE prc_Select_271_Sub_REF(IN VC_User_ID VARCHAR(200))
BEGIN
  CALL prc_Select_271_Name_REF(VC_User_ID, 'IL');
END//

CREATE OR REPLACE PROCEDURE prc_Select_271_Dept_REF(IN VC_User_ID VARCHAR(200))
BEGIN
  CALL prc_Select_271_Name_REF(VC_User_ID, '03');
END//

-- ------------------------------------------------------------------------------ Insurance: hospitals
CREATE OR REPLACE PROCEDURE prc_I_tbl_Hospital_Master(OUT `Return` INT, IN VC_Name VARCHAR(200), IN VC_Address_1 VARCHAR(75),
  IN VC_Address_2 VARCHAR(75), IN VC_Country VARCHAR(30), IN VC_PO_Box VARCHAR(10), IN VC_Zip_Code VARCHAR(10),
  IN VC_State VARCHAR(30), IN VC_City VARCHAR(50), IN VC_Phone1 VARCHAR(20), IN VC_Phone_Type1 VARCHAR(15),
  IN VC_Phone2 VARCHAR(20), IN VC_Phone_Type2 VARCHAR(15), IN VC_Phone3 VARCHAR(20), IN VC_Phone_Type3 VARCHAR(15),
  IN VC_NPI VARCHAR(50), IN VC_Fax VARCHAR(50))
BEGIN
  INSERT INTO tbl_Hospital_Master (VC_Name, VC_Address_1, VC_Address_2, VC_Country, VC_PO_Box, VC_Zip_Code, VC_State, VC_City,
    VC_Phone1, VC_Phone_Type1, VC_Phone2, VC_Phone_Type2, VC_Phone3, VC_Phone_Type3, VC_NPI, VC_Fax, B_Is_Deleted)
  VALUES (VC_Name, VC_Address_1, VC_Address_2, VC_Country, VC_PO_Box, VC_Zip_Code, VC_State, VC_City, VC_Phone1,
    VC_Phone_Type1, VC_Phone2, VC_Phone_Type2, VC_Phone3, VC_Phone_Type3, VC_NPI, VC_Fax, 0);
  SET `Return` = @scope_identity;
END//

CREATE OR REPLACE PROCEDURE prc_U_tbl_Hospital_Master(IN N_HS_ID DECIMAL(18,0), IN VC_Name VARCHAR(200), IN VC_Address_1 VARCHAR(75),
  IN VC_Address_2 VARCHAR(75), IN VC_Country VARCHAR(30), IN VC_PO_Box VARCHAR(10), IN VC_Zip_Code VARCHAR(10),
  IN VC_State VARCHAR(30), IN VC_City VARCHAR(50), IN VC_Phone1 VARCHAR(20), IN VC_Phone_Type1 VARCHAR(15),
  IN VC_Phone2 VARCHAR(20), IN VC_Phone_Type2 VARCHAR(15), IN VC_Phone3 VARCHAR(20), IN VC_Phone_Type3 VARCHAR(15),
  IN VC_NPI VARCHAR(50), IN VC_Fax VARCHAR(50))
BEGIN
  UPDATE tbl_Hospital_Master h SET h.VC_Name = VC_Name, h.VC_Address_1 = VC_Address_1, h.VC_Address_2 = VC_Address_2,
    h.VC_Country = VC_Country, h.VC_PO_Box = VC_PO_Box, h.VC_Zip_Code = VC_Zip_Code, h.VC_State = VC_State, h.VC_City = VC_City,
    h.VC_Phone1 = VC_Phone1, h.VC_Phone_Type1 = VC_Phone_Type1, h.VC_Phone2 = VC_Phone2, h.VC_Phone_Type2 = VC_Phone_Type2,
    h.VC_Phone3 = VC_Phone3, h.VC_Phone_Type3 = VC_Phone_Type3, h.VC_NPI = VC_NPI, h.VC_Fax = VC_Fax
  WHERE h.N_HS_ID = N_HS_ID;
END//

CREATE OR REPLACE PROCEDURE prc_D_tbl_Hospital_Master(IN N_HS_ID DECIMAL(18,0))
BEGIN
  UPDATE tbl_Hospital_Master h SET h.B_Is_Deleted = 1 WHERE h.N_HS_ID = N_HS_ID;
END//

CREATE OR REPLACE PROCEDURE prc_S_tbl_Hospital_Master(IN N_HS_ID DECIMAL(18,0))
BEGIN
  SELECT h.N_HS_ID, h.VC_Name, h.VC_Address_1, h.VC_Address_2, h.VC_Country, h.VC_PO_Box, h.VC_Zip_Code, h.VC_State,
    h.VC_City, h.VC_Phone1, h.VC_Phone_Type1, h.VC_Phone2, h.VC_Phone_Type2, h.VC_Phone3, h.VC_Phone_Type3, h.VC_NPI, h.VC_Fax
  FROM tbl_Hospital_Master h WHERE h.N_HS_ID = N_HS_ID;
END//

-- ---------------------------------------------------------------------- Insurance: insurance companies
-- The company's locations, EDI ids, real-time options and contacts from their documents (the
-- service type and attachment documents have no table and are not kept).
CREATE OR REPLACE PROCEDURE prc_Insurance_Childs_Xml(IN iid DECIMAL(18,0),
  IN sL VARCHAR(8000), IN mL INT, IN dL LONGTEXT, IN sE VARCHAR(8000), IN mE INT, IN dE LONGTEXT,
  IN sR VARCHAR(8000), IN mR INT, IN dR LONGTEXT, IN sC VARCHAR(8000), IN mC INT, IN dC LONGTEXT)
BEGIN
  CALL prc_Xml_Rows('tbl_Insurance_Locations', 'N_Insurance_IDF', iid, 'B_Insurance_Deleted', '0', sL, mL, dL);
  CALL prc_Xml_Rows('tbl_Insurance_EDI', 'N_Insurance_IDF', iid, 'B_Insurance_EDI_Deleted', '0', sE, mE, dE);
  CALL prc_Xml_Rows('tbl_Insurance_Realtime_Options', 'N_Insurance_IDF', iid, 'B_Insurance_Realtime_Deleted', '0', sR, mR, dR);
  CALL prc_Xml_Rows('tbl_Insurance_Contacts', 'N_insurance_IDF', iid, 'B_Contact_Deleted', '0', sC, mC, dC);
END//

-- Insurance.InsertInsurance: the company and its child records; Return = its N_Insurance_ID.
CREATE OR REPLACE PROCEDURE prc_I_tbl_Insurance(OUT `Return` INT, IN VC_Insurance_Company_Name VARCHAR(200),
  IN VC_Insurance_Address1 VARCHAR(75), IN VC_Insurance_Address2 VARCHAR(75), IN VC_Insurance_City VARCHAR(30),
  IN VC_Insurance_State VARCHAR(30), IN VC_Insurance_Zip_Code VARCHAR(10), IN VC_Insurance_PO_Box VARCHAR(10),
  IN VC_insurance_Country VARCHAR(30), IN VC_Insurance_Phone VARCHAR(20), IN VC_Insurance_Fax VARCHAR(20),
  IN VC_Insurance_Email_ID VARCHAR(100), IN VC_Insurance_Service_Code LONGTEXT, IN VC_Insurance_RSS_Link VARCHAR(100),
  IN VC_insurance_Payer_Id VARCHAR(50), IN VC_Claim_Filling_Indicator VARCHAR(50), IN N_Insurance_Third_party_ID DECIMAL(18,0),
  IN VC_Insurance_Alias_Name LONGTEXT, IN VC_Insurance_Memo LONGTEXT, IN VC_Insurance_CreatedBy_IDF VARCHAR(20),
  IN SDT_Insurance_Created_ON DATETIME, IN VC_Insurance_ModifiedBy_IDF VARCHAR(20), IN SDT_Insurance_Modified_ON DATETIME,
  IN VC_Insurance_Company_Code VARCHAR(50), IN B_Is_Bill_Electronic BOOLEAN, IN B_Is_Claim_Bill_Electronic BOOLEAN,
  IN xmlSchemaLocations VARCHAR(8000), IN xmlMapLocations INT, IN xmlDocLocations LONGTEXT,
  IN xmlSchemaEDIs VARCHAR(8000), IN xmlMapEDIs INT, IN xmlDocEDIs LONGTEXT,
  IN xmlSchemaROs VARCHAR(8000), IN xmlMapROs INT, IN xmlDocROs LONGTEXT,
  IN xmlSchemaSTCs VARCHAR(8000), IN xmlMapSTCs INT, IN xmlDocSTCs LONGTEXT,
  IN xmlSchemaAttachs VARCHAR(8000), IN xmlMapAttachs INT, IN xmlDocAttachs LONGTEXT,
  IN xmlSchemaConts VARCHAR(8000), IN xmlMapConts INT, IN xmlDocConts LONGTEXT)
BEGIN
  INSERT INTO tbl_Insurance (VC_Insurance_Company_Name, VC_Insurance_Address1, VC_Insurance_Address2, VC_Insurance_City,
    VC_Insurance_State, VC_Insurance_Zip_Code, VC_Insurance_PO_Box, VC_insurance_Country, VC_Insurance_Phone, VC_Insurance_Fax,
    VC_Insurance_Email_ID, VC_Insurance_Service_Code, VC_Insurance_RSS_Link, VC_insurance_Payer_Id, VC_Claim_Filling_Indicator,
    N_Insurance_Third_party_ID, VC_Insurance_Alias_Name, VC_Insurance_Memo, VC_Insurance_CreatedBy_IDF,
    SDT_Insurance_Created_ON, VC_Insurance_ModifiedBy_IDF, SDT_Insurance_Modified_ON, VC_Insurance_Company_Code,
    B_Is_Bill_Electronic, B_Is_Claim_Bill_Electronic, B_Insurance_Is_Deleted)
  VALUES (VC_Insurance_Company_Name, VC_Insurance_Address1, VC_Insurance_Address2, VC_Insurance_City, VC_Insurance_State,
    VC_Insurance_Zip_Code, VC_Insurance_PO_Box, VC_insurance_Country, VC_Insurance_Phone, VC_Insurance_Fax,
    VC_Insurance_Email_ID, VC_Insurance_Service_Code, VC_Insurance_RSS_Link, VC_insurance_Payer_Id, VC_Claim_Filling_Indicator,
    N_Insurance_Third_party_ID, VC_Insurance_Alias_Name, VC_Insurance_Memo, VC_Insurance_CreatedBy_IDF,
    IFNULL(SDT_Insurance_Created_ON, NOW(3)), VC_Insurance_ModifiedBy_IDF, SDT_Insurance_Modified_ON, VC_Insurance_Company_Code,
    B_Is_Bill_Electronic, B_Is_Claim_Bill_Electronic, 0);
  SET `Return` = @scope_identity;
  CALL prc_Insurance_Childs_Xml(`Return`, xmlSchemaLocations, xmlMapLocations, xmlDocLocations, xmlSchemaEDIs, xmlMapEDIs,
    xmlDocEDIs, xmlSchemaROs, xmlMapROs, xmlDocROs, xmlSchemaConts, xmlMapConts, xmlDocConts);
END//

-- Insurance.UpdateInsurance (parameter names as it sends them).
CREATE OR REPLACE PROCEDURE prc_U_tbl_Insurance(IN N_insurance_ID DECIMAL(18,0), IN VC_Insurance_Company_Name VARCHAR(200),
  IN VC_Insurance_Address1 VARCHAR(75), IN VC_Insurance_Address2 VARCHAR(75), IN VC_Insurance_City VARCHAR(30),
  IN VC_Insurance_State VARCHAR(30), IN VC_Insurance_Zip_Code VARCHAR(10), IN VC_Insurance_PO_Box VARCHAR(10),
  IN VC_insurance_Country VARCHAR(30), IN VC_Insurance_Phone VARCHAR(20), IN VC_Insurance_Fax VARCHAR(20),
  IN VC_Insurance_Email_ID VARCHAR(100), IN VC_Insurance_Service_Code LONGTEXT, IN VC_Insurance_RSS_Link VARCHAR(100),
  IN _VC_insurance_Payer_Id VARCHAR(50), IN VC_ClaimFillingIndicator VARCHAR(50), IN N_Insurance_Third_party_ID DECIMAL(18,0),
  IN VC_Insurance_Alias_Name LONGTEXT, IN VC_Insurance_Memo LONGTEXT, IN VC_Insurance_ModifiedBy_IDF VARCHAR(20),
  IN SDT_Insurance_Modified_ON DATETIME, IN VC_Insurance_Company_Code VARCHAR(50), IN B_Is_Bill_Electronic BOOLEAN,
  IN B_Is_Claim_Bill_Electronic BOOLEAN,
  IN xmlSchemaLocations VARCHAR(8000), IN xmlMapLocations INT, IN xmlDocLocations LONGTEXT,
  IN xmlSchemaEDIs VARCHAR(8000), IN xmlMapEDIs INT, IN xmlDocEDIs LONGTEXT,
  IN xmlSchemaROs VARCHAR(8000), IN xmlMapROs INT, IN xmlDocROs LONGTEXT,
  IN xmlSchemaSTCs VARCHAR(8000), IN xmlMapSTCs INT, IN xmlDocSTCs LONGTEXT,
  IN xmlSchemaAttachs VARCHAR(8000), IN xmlMapAttachs INT, IN xmlDocAttachs LONGTEXT,
  IN xmlSchemaConts VARCHAR(8000), IN xmlMapConts INT, IN xmlDocConts LONGTEXT)
BEGIN
  UPDATE tbl_Insurance i SET i.VC_Insurance_Company_Name = VC_Insurance_Company_Name,
    i.VC_Insurance_Address1 = VC_Insurance_Address1, i.VC_Insurance_Address2 = VC_Insurance_Address2,
    i.VC_Insurance_City = VC_Insurance_City, i.VC_Insurance_State = VC_Insurance_State,
    i.VC_Insurance_Zip_Code = VC_Insurance_Zip_Code, i.VC_Insurance_PO_Box = VC_Insurance_PO_Box,
    i.VC_insurance_Country = VC_insurance_Country, i.VC_Insurance_Phone = VC_Insurance_Phone,
    i.VC_Insurance_Fax = VC_Insurance_Fax, i.VC_Insurance_Email_ID = VC_Insurance_Email_ID,
    i.VC_Insurance_Service_Code = VC_Insurance_Service_Code, i.VC_Insurance_RSS_Link = VC_Insurance_RSS_Link,
    i.VC_insurance_Payer_Id = _VC_insurance_Payer_Id, i.VC_Claim_Filling_Indicator = VC_ClaimFillingIndicator,
    i.N_Insurance_Third_party_ID = N_Insurance_Third_party_ID, i.VC_Insurance_Alias_Name = VC_Insurance_Alias_Name,
    i.VC_Insurance_Memo = VC_Insurance_Memo, i.VC_Insurance_ModifiedBy_IDF = VC_Insurance_ModifiedBy_IDF,
    i.SDT_Insurance_Modified_ON = IFNULL(SDT_Insurance_Modified_ON, NOW(3)), i.VC_Insurance_Company_Code = VC_Insurance_Company_Code,
    i.B_Is_Bill_Electronic = B_Is_Bill_Electronic, i.B_Is_Claim_Bill_Electronic = B_Is_Claim_Bill_Electronic
  WHERE i.N_Insurance_ID = N_insurance_ID;
  CALL prc_Insurance_Childs_Xml(N_insurance_ID, xmlSchemaLocations, xmlMapLocations, xmlDocLocations, xmlSchemaEDIs,
    xmlMapEDIs, xmlDocEDIs, xmlSchemaROs, xmlMapROs, xmlDocROs, xmlSchemaConts, xmlMapConts, xmlDocConts);
END//

CREATE OR REPLACE PROCEDURE prc_D_tbl_Insurance(IN N_insurance_ID DECIMAL(18,0))
BEGIN
  UPDATE tbl_Insurance i SET i.B_Insurance_Is_Deleted = 1 WHERE i.N_Insurance_ID = N_insurance_ID;
END//

-- Insurance.GetInsuranceList: the companies not deleted (type 'C' with a client: those in the
-- client's matrix), narrowed by `Where` ('AND ...' on their columns) and ordered by Orderby
-- (default the name); need 'C' gives only their number (TOTAL_REC), else page N_PageNo (from 1)
-- of N_RecCount rows (all when N_RecCount <= 0).
CREATE OR REPLACE PROCEDURE prc_S_tbl_Insurance_List(IN N_Client_ID DECIMAL(18,0), IN need VARCHAR(10), IN `type` VARCHAR(10),
  IN N_RecCount INT, IN N_PageNo INT, IN `Where` VARCHAR(1000), IN Orderby VARCHAR(200))
BEGIN
  SET @l_client = IF(`type` = 'C' AND IFNULL(N_Client_ID, 0) > 0, N_Client_ID, NULL);
  SET @l_count = IF(IFNULL(N_RecCount, 0) > 0, N_RecCount, 2147483647);
  SET @l_skip = IF(IFNULL(N_RecCount, 0) > 0, (GREATEST(IFNULL(N_PageNo, 1), 1) - 1) * N_RecCount, 0);
  SET @l_sql = CONCAT(IF(need = 'C', 'SELECT CAST(COUNT(*) AS SIGNED) AS TOTAL_REC', 'SELECT i.*'),
    ' FROM tbl_Insurance i WHERE IFNULL(i.B_Insurance_Is_Deleted, 0) = 0 AND (? IS NULL OR i.N_Insurance_ID IN ',
    '(SELECT m.N_Insurance_IDF FROM tbl_In_Client_Insurance_Matrix m WHERE m.N_Client_IDF = ?)) ', IFNULL(`Where`, ''),
    IF(need = 'C', '', CONCAT(' ORDER BY ', IF(IFNULL(Orderby, '') = '', 'i.VC_Insurance_Company_Name, i.N_Insurance_ID', Orderby),
      ' LIMIT ? OFFSET ?')));
  PREPARE s FROM @l_sql;
  IF need = 'C' THEN EXECUTE s USING @l_client, @l_client; ELSE EXECUTE s USING @l_client, @l_client, @l_count, @l_skip; END IF;
  DEALLOCATE PREPARE s;
END//

-- Insurance.GetInsuranceChild, one set per type: I the company (prc_S_tbl_Insurance_ChildsResult),
-- L locations, E EDI ids, R real-time options, C contacts (not deleted).
CREATE OR REPLACE PROCEDURE prc_S_tbl_Insurance_Childs(IN `type` VARCHAR(10), IN N_Insurance_IDF DECIMAL(18,0))
BEGIN
  CASE `type`
    WHEN 'I' THEN
      SELECT i.N_Insurance_ID, i.VC_Insurance_Company_Name, i.VC_Insurance_Company_Code, i.B_Is_Bill_Electronic,
        i.B_Is_Claim_Bill_Electronic, i.VC_Insurance_Address1, i.VC_Insurance_Address2, i.VC_Insurance_City,
        i.VC_Insurance_State, i.VC_Insurance_Zip_Code, i.VC_Insurance_PO_Box, i.VC_insurance_Country, i.VC_Insurance_Phone,
        i.VC_Insurance_Fax, i.VC_Insurance_Email_ID, i.VC_Insurance_Service_Code, i.VC_Insurance_RSS_Link,
        i.N_Insurance_Third_party_ID, t.VC_Insurance_Company_Name AS Third_party_Name, i.VC_Insurance_Alias_Name,
        i.VC_Insurance_Memo, i.VC_Insurance_CreatedBy_IDF, i.SDT_Insurance_Created_ON,
        DATE_FORMAT(i.SDT_Insurance_Created_ON, '%m/%d/%Y') AS Created_Date, i.VC_Insurance_ModifiedBy_IDF,
        i.SDT_Insurance_Modified_ON, DATE_FORMAT(i.SDT_Insurance_Modified_ON, '%m/%d/%Y') AS Modified_Date,
        i.VC_Insurance_CreatedBy_IDF AS CreatedBy_Name, i.VC_Insurance_ModifiedBy_IDF AS ModifiedBy_Name,
        i.VC_insurance_Payer_Id, i.VC_Claim_Filling_Indicator, i.B_Insurance_Is_Deleted
      FROM tbl_Insurance i LEFT JOIN tbl_Insurance t ON t.N_Insurance_ID = i.N_Insurance_Third_party_ID
      WHERE i.N_Insurance_ID = N_Insurance_IDF;
    WHEN 'L' THEN SELECT x.* FROM tbl_Insurance_Locations x WHERE x.N_Insurance_IDF = N_Insurance_IDF
      AND IFNULL(x.B_Insurance_Deleted, 0) = 0 ORDER BY x.N_Insurance_Location_ID;
    WHEN 'E' THEN SELECT x.* FROM tbl_Insurance_EDI x WHERE x.N_Insurance_IDF = N_Insurance_IDF
      AND IFNULL(x.B_Insurance_EDI_Deleted, 0) = 0 ORDER BY x.N_Insurance_EDI_ID;
    WHEN 'R' THEN SELECT x.* FROM tbl_Insurance_Realtime_Options x WHERE x.N_Insurance_IDF = N_Insurance_IDF
      AND IFNULL(x.B_Insurance_Realtime_Deleted, 0) = 0 ORDER BY x.N_insurance_Realtime_ID;
    WHEN 'C' THEN SELECT x.* FROM tbl_Insurance_Contacts x WHERE x.N_insurance_IDF = N_Insurance_IDF
      AND IFNULL(x.B_Contact_Deleted, 0) = 0 ORDER BY x.N_Insurance_Contact_ID;
    ELSE SELECT NULL AS N_Insurance_ID FROM DUAL WHERE FALSE;
  END CASE;
END//
DELIMITER ;

-- Reference data the 271 lookups read (X12 codes): EB01 eligibility/benefit, EB03 service types,
-- EB04 insurance types, III place-of-service codes (AAA reasons: 20_eligibility.sql). Added once.
INSERT INTO tbl_EB_Master (N_EB_ID, VC_EB_Code, VC_EB_Type)
SELECT 0, c, t FROM (SELECT '1' c, 'Active Coverage' t UNION ALL SELECT '6', 'Inactive' UNION ALL SELECT 'A', 'Co-Insurance'
  UNION ALL SELECT 'B', 'Co-Payment' UNION ALL SELECT 'C', 'Deductible' UNION ALL SELECT 'F', 'Limitations'
  UNION ALL SELECT 'G', 'Out of Pocket (Stop Loss)' UNION ALL SELECT 'I', 'Non-Covered'
  UNION ALL SELECT 'L', 'Primary Care Provider' UNION ALL SELECT 'R', 'Other or Additional Payor') x
WHERE NOT EXISTS (SELECT 1 FROM tbl_EB_Master m WHERE m.VC_EB_Code = x.c);

INSERT INTO tbl_Service_Master (N_Service_ID, VC_Service_Code, VC_Service_Type)
SELECT (SELECT IFNULL(MAX(m.N_Service_ID), 0) FROM tbl_Service_Master m) + x.n, x.c, x.t
FROM (SELECT 1 n, '1' c, 'Medical Care' t UNION ALL SELECT 2, '30', 'Health Benefit Plan Coverage'
  UNION ALL SELECT 3, '33', 'Chiropractic' UNION ALL SELECT 4, '35', 'Dental Care' UNION ALL SELECT 5, '47', 'Hospital'
  UNION ALL SELECT 6, '48', 'Hospital - Inpatient' UNION ALL SELECT 7, '50', 'Hospital - Outpatient'
  UNION ALL SELECT 8, '86', 'Emergency Services' UNION ALL SELECT 9, '88', 'Pharmacy'
  UNION ALL SELECT 10, '98', 'Professional (Physician) Visit - Office' UNION ALL SELECT 11, 'AL', 'Vision (Optometry)'
  UNION ALL SELECT 12, 'MH', 'Mental Health' UNION ALL SELECT 13, 'UC', 'Urgent Care') x
WHERE NOT EXISTS (SELECT 1 FROM tbl_Service_Master m WHERE m.VC_Service_Code = x.c);

INSERT INTO tbl_Insurance_Type_Code (N_Ins_Type_ID, VC_Ins_Code, VC_Ins_Type)
SELECT 0, c, t FROM (SELECT 'C1' c, 'Commercial' t UNION ALL SELECT 'HM', 'Health Maintenance Organization (HMO)'
  UNION ALL SELECT 'PR', 'Preferred Provider Organization (PPO)' UNION ALL SELECT 'MA', 'Medicare Part A'
  UNION ALL SELECT 'MB', 'Medicare Part B' UNION ALL SELECT 'MC', 'Medicaid' UNION ALL SELECT 'POS', 'Point of Service (POS)') x
WHERE NOT EXISTS (SELECT 1 FROM tbl_Insurance_Type_Code m WHERE m.VC_Ins_Code = x.c);

INSERT INTO tbl_Industry_Codes (N_Ind_ID, N_Ind_Code, VC_Ind_Name)
SELECT 0, c, t FROM (SELECT 11 c, 'Office' t UNION ALL SELECT 21, 'Inpatient Hospital' UNION ALL SELECT 22, 'Outpatient Hospital'
  UNION ALL SELECT 23, 'Emergency Room - Hospital' UNION ALL SELECT 81, 'Independent Laboratory') x
WHERE NOT EXISTS (SELECT 1 FROM tbl_Industry_Codes m WHERE m.N_Ind_Code = x.c);
