-- Tables the jobs use, as the LINQ entities in 006_ERAReaderDAL map them (columns and types from
-- their attributes). IDENTITY columns: MariaDB allows AUTO_INCREMENT on integers only, and these are DECIMAL(18,0),
-- so a BEFORE INSERT trigger numbers them from the table's row in mssql_identity (at the end) and
-- leaves the new id in @scope_identity, which the SQL Server stand-in reads for SCOPE_IDENTITY().
-- As in SQL Server, no value is given twice (the counter is not transactional and never goes
-- back) and an id inserted explicitly moves the numbering past it.

CREATE TABLE IF NOT EXISTS `tbl_Hospital_Master` (
  `N_HS_ID` DECIMAL(18,0) NOT NULL,
  `VC_Name` VARCHAR(200) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(10) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_NPI` VARCHAR(50) NULL,
  `VC_Fax` VARCHAR(50) NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_HS_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Subscriber_Info` (
  `N_SUB_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Relationship` VARCHAR(50) NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(10) NULL,
  `VC_Suffix_Name` VARCHAR(50) NULL,
  `VC_Gender` VARCHAR(20) NULL,
  `SDT_DOB` DATETIME(3) NULL,
  `VC_SSNumber` VARCHAR(50) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(10) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email` VARCHAR(100) NULL,
  `VC_Chart_Number` VARCHAR(100) NULL,
  PRIMARY KEY (`N_SUB_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_ClaimDetail_ErrorLog` (
  `N_ClaimDet_Idf` DECIMAL(18,0) NOT NULL,
  `N_Id` DECIMAL(18,0) NOT NULL,
  `VC_Error` LONGTEXT NULL,
  `VC_LoggedBy` VARCHAR(100) NULL,
  `VC_ReportType` VARCHAR(20) NULL,
  PRIMARY KEY (`N_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_ERA_ClaimService_Transactions` (
  `N_Trn_Id` DECIMAL(18,0) NOT NULL,
  `N_Service_Idf` DECIMAL(18,0) NULL,
  `VC_Type` VARCHAR(10) NULL,
  `VC_Group_Code` VARCHAR(5) NULL,
  `VC_Reason_Code` VARCHAR(10) NULL,
  `Amount` DECIMAL(18,2) NULL,
  PRIMARY KEY (`N_Trn_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_ERA_ClaimService_HC_Remarks` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `N_Service_Idf` DECIMAL(18,0) NULL,
  `VC_Remark_Code` VARCHAR(10) NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_ERA_ClaimServices` (
  `N_Service_Id` DECIMAL(18,0) NOT NULL,
  `N_ERAClaim_IdF` DECIMAL(18,0) NULL,
  `Procedure_Code` VARCHAR(20) NULL,
  `Units` DECIMAL(18,0) NULL,
  `Service_Date_From` DATETIME(3) NULL,
  `Service_Date_To` DATETIME(3) NULL,
  `Charge_Amount` DECIMAL(18,2) NULL,
  `Allowed_Amount` DECIMAL(18,2) NULL,
  `Line_Item_Control_Number` VARCHAR(50) NULL,
  `Modifiers` VARCHAR(100) NULL,
  PRIMARY KEY (`N_Service_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_271_EB` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `EB_01` VARCHAR(50) NULL,
  `EB_02` VARCHAR(50) NULL,
  `EB_03` VARCHAR(50) NULL,
  `EB_04` VARCHAR(50) NULL,
  `EB_05` VARCHAR(50) NULL,
  `EB_06` VARCHAR(50) NULL,
  `EB_07` VARCHAR(50) NULL,
  `EB_08` VARCHAR(50) NULL,
  `EB_09` VARCHAR(50) NULL,
  `EB_10` VARCHAR(50) NULL,
  `EB_11` VARCHAR(50) NULL,
  `EB_12` VARCHAR(50) NULL,
  `EB_13` VARCHAR(50) NULL,
  `REF_01` LONGTEXT NULL,
  `REF_02` LONGTEXT NULL,
  `REF_03` LONGTEXT NULL,
  `DTP_01` LONGTEXT NULL,
  `DTP_02` LONGTEXT NULL,
  `DTP_03` LONGTEXT NULL,
  `III_01` VARCHAR(50) NULL,
  `III_02` VARCHAR(50) NULL,
  `MSG_01` LONGTEXT NULL,
  `VC_User_ID` VARCHAR(200) NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_HH_Appointment_AttendingStaff` (
  `ID` DECIMAL(18,0) NOT NULL,
  `AppointmentID` DECIMAL(18,0) NOT NULL,
  `AttendeesStaffID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_HH_Appointment_Resource` (
  `ID` DECIMAL(18,0) NOT NULL,
  `AppointmentID` DECIMAL(18,0) NULL,
  `ResourceID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_837_Claims` (
  `N_837Cl_Id` DECIMAL(18,0) NOT NULL,
  `VC_837` LONGTEXT NULL,
  `SDT_Submission_Date` DATETIME(3) NULL,
  `VC_SubmittedBy` VARCHAR(50) NULL,
  `N_ISA_Ctrl_Num` DECIMAL(18,0) NULL,
  `N_GS_Ctrl_Num` DECIMAL(18,0) NULL,
  `VC_Emdeon_Tracking_Num` VARCHAR(20) NULL,
  `B_Status` BIT NULL,
  `b_Is_Error` BIT NULL,
  `VC_Error` VARCHAR(200) NULL,
  `ClientId` DECIMAL(18,0) NULL,
  `VC_Error_Type` VARCHAR(200) NULL,
  PRIMARY KEY (`N_837Cl_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_GetFiles` (
  `N_Response_Id` DECIMAL(18,0) NOT NULL,
  `VC_Emdeon_Response` LONGTEXT NULL,
  `VC_File_Name` VARCHAR(50) NULL,
  `SDT_Received_On` DATETIME(3) NULL,
  `VC_ReceivedBy` VARCHAR(50) NULL,
  `B_Read_Status` BIT NULL,
  `VC_CHouse` VARCHAR(50) NULL,
  PRIMARY KEY (`N_Response_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_Segregated_Responses` (
  `N_Seg_Id` DECIMAL(18,0) NOT NULL,
  `N_837Cl_Idf` DECIMAL(18,0) NOT NULL,
  `N_Response_Idf` DECIMAL(18,0) NOT NULL,
  `VC_Response` LONGTEXT NULL,
  `VC_Response_Type` VARCHAR(10) NULL,
  `VC_Type_Name` VARCHAR(50) NULL,
  `N_837Det_Idf` DECIMAL(18) NULL,
  `B_Read_Status` BIT NULL,
  PRIMARY KEY (`N_Seg_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_User` (
  `VC_User_Login_ID` VARCHAR(20) NOT NULL,
  `VC_User_Password` VARCHAR(100) NOT NULL,
  `N_Company_IDF` DECIMAL(18,0) NOT NULL,
  `VC_User_First_Name` VARCHAR(35) NOT NULL,
  `VC_User_Last_Name` VARCHAR(35) NOT NULL,
  `VC_User_Email_Id` VARCHAR(75) NULL,
  `VC_User_Phone_Num` VARCHAR(35) NULL,
  `VC_User_Cell_Num` VARCHAR(35) NULL,
  `VC_User_Fax_Num` VARCHAR(35) NULL,
  `VC_User_Level` VARCHAR(10) NULL,
  `VC_User_IP_Address` VARCHAR(15) NULL,
  `SDT_Authentication_Request_date` DATETIME(3) NULL,
  `B_Is_Authentication_File_Downloaded` BIT NULL,
  `SDT_Authentication_Approval_Date` DATETIME(3) NULL,
  `B_User_Is_Active` BIT NULL,
  `B_User_Is_Deleted` BIT NULL,
  PRIMARY KEY (`VC_User_Login_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_User_Master` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Work_Group` VARCHAR(50) NULL,
  `VC_Code` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(50) NULL,
  `VC_Login_ID` VARCHAR(50) NULL,
  `VC_Password` VARCHAR(200) NULL,
  `VC_Question` VARCHAR(200) NULL,
  `VC_Answer` VARCHAR(100) NULL,
  `VC_Designation` VARCHAR(50) NULL,
  `VC_Phone` VARCHAR(50) NULL,
  `VC_Fax` VARCHAR(50) NULL,
  `VC_Email` VARCHAR(50) NULL,
  `VC_Remark` VARCHAR(100) NULL,
  `B_Is_Admin` BIT NULL,
  `B_Is_Active` BIT NULL,
  `B_Is_Deleted` BIT NULL,
  `VC_IP_Address` VARCHAR(50) NULL,
  `VC_Token` VARCHAR(50) NULL,
  `SDT_Login` DATETIME(3) NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Appointments_Patient_Insurance_Info` (
  `N_API_ID` DECIMAL(18,0) NOT NULL,
  `N_Appt_IDF` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NOT NULL,
  `N_Ins_IDF` DECIMAL(18,0) NOT NULL,
  `VC_Patient_LN` VARCHAR(50) NOT NULL,
  `VC_Patient_FN` VARCHAR(50) NOT NULL,
  `VC_Patient_ChartNum` VARCHAR(100) NOT NULL,
  `VC_Ins_Company` VARCHAR(200) NOT NULL,
  `VC_Patient_Ins_Type` VARCHAR(50) NOT NULL,
  `VC_Patient_Ins_Policy_Num` VARCHAR(50) NOT NULL,
  `VC_Insurance_Plan_Type_Name` VARCHAR(200) NOT NULL,
  `VC_Ins_Group_Num` VARCHAR(50) NULL,
  PRIMARY KEY (`N_API_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Service_Master` (
  `N_Service_ID` DECIMAL(18,0) NOT NULL,
  `VC_Service_Code` VARCHAR(50) NULL,
  `VC_Service_Type` VARCHAR(100) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_Session_Master` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Session_ID` VARCHAR(200) NULL,
  `VC_Session_UID` VARCHAR(50) NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Specialty_Type` (
  `N_Sp_ID` DECIMAL(18,0) NOT NULL,
  `VC_Sp_Code` VARCHAR(50) NULL,
  `VC_Sp_Type` VARCHAR(200) NULL,
  `VC_Sp_TX_Code` VARCHAR(50) NULL,
  PRIMARY KEY (`N_Sp_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_ReferringProvider` (
  `ID` DECIMAL(18,0) NOT NULL,
  `LastName` VARCHAR(250) NULL,
  `FirstName` VARCHAR(250) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `VC_NPI` LONGTEXT NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_ProviderAdjustment` (
  `N_PID` DECIMAL(18,0) NOT NULL,
  `N_ERAIDF` DECIMAL(18,0) NULL,
  `VC_ProviderNPI` VARCHAR(30) NULL,
  `VC_ProviderID` DECIMAL(18,0) NULL,
  `SDT_FiscalPeriod` DATETIME(3) NULL,
  `VC_AdjustmentReasonCode1` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier1` VARCHAR(50) NULL,
  `Monetary_Amount1` DECIMAL(18,0) NULL,
  `VC_AdjustmentReasonCode2` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier2` VARCHAR(50) NULL,
  `Monetary_Amount2` DECIMAL(18,0) NULL,
  `VC_AdjustmentReasonCode3` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier3` VARCHAR(50) NULL,
  `Monetary_Amount3` DECIMAL(18,0) NULL,
  `VC_AdjustmentReasonCode4` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier4` VARCHAR(50) NULL,
  `Monetary_Amount4` DECIMAL(18,0) NULL,
  `VC_AdjustmentReasonCode5` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier5` VARCHAR(50) NULL,
  `Monetary_Amount5` DECIMAL(18,0) NULL,
  `VC_AdjustmentReasonCode6` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier6` VARCHAR(50) NULL,
  `Monetary_Amount6` DECIMAL(18,0) NULL,
  PRIMARY KEY (`N_PID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Alternate_Location` (
  `N_ALOC_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_NPI` VARCHAR(50) NULL,
  `VC_CLIA` VARCHAR(50) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(10) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Fax` VARCHAR(20) NULL,
  `VC_Name` VARCHAR(100) NULL,
  `VC_Con_Name` VARCHAR(100) NULL,
  `VC_Location_Code` VARCHAR(100) NULL,
  `ColorCode` VARCHAR(10) NULL,
  `ColorName` VARCHAR(50) NULL,
  PRIMARY KEY (`N_ALOC_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Alternate_Location` (
  `N_ALOC_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(10) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Fax` VARCHAR(20) NULL,
  `VC_Contact_Name` VARCHAR(200) NULL,
  `VC_Notes` LONGTEXT NULL,
  PRIMARY KEY (`N_ALOC_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Appointment` (
  `N_Patient_App_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `SDT_Patient_App_Date` DATETIME(3) NULL,
  `VC_Patient_App_S_Time` VARCHAR(10) NULL,
  `VC_Patient_App_E_Time` VARCHAR(10) NULL,
  `VC_Patient_App_Reason` LONGTEXT NULL,
  `VC_Patient_App_Comment` LONGTEXT NULL,
  `VC_Patient_App_Created_By` VARCHAR(50) NULL,
  `SDT_Patient_App_Created_Date` DATETIME(3) NULL,
  `B_App_Is_Deleted` BIT NULL,
  `VC_Provider_Name` VARCHAR(200) NULL,
  `SDT_Initial_Date` DATETIME(3) NULL,
  `VC_Initial_Type` VARCHAR(100) NULL,
  `VC_Provider_Relationship` VARCHAR(100) NULL,
  `VC_Visit_Type` VARCHAR(50) NULL,
  PRIMARY KEY (`N_Patient_App_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Check_Detail` (
  `Id` DECIMAL(18,0) NOT NULL,
  `N_Patient_ID` DECIMAL(18,0) NOT NULL,
  `NameOnCheck` VARCHAR(200) NOT NULL,
  `CheckNumber` DECIMAL(16,0) NOT NULL,
  `IssueBank` VARCHAR(200) NOT NULL,
  `CheckDate` DATE NOT NULL,
  `Amount` DECIMAL(18,0) NOT NULL,
  PRIMARY KEY (`Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Credit_Card_Detail` (
  `Id` DECIMAL(18,0) NOT NULL,
  `N_Patient_ID` DECIMAL(18,0) NOT NULL,
  `NameOnCard` VARCHAR(200) NOT NULL,
  `CC_Number` DECIMAL(16,0) NOT NULL,
  `CardCategory` VARCHAR(50) NOT NULL,
  `ExpiryMonth` INT NOT NULL,
  `ExpiryYear` INT NOT NULL,
  PRIMARY KEY (`Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Guarantor_Details` (
  `N_GU_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Relationship` VARCHAR(50) NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(10) NULL,
  `VC_Suffix_Name` VARCHAR(50) NULL,
  `VC_Gender` VARCHAR(20) NULL,
  `SDT_DOB` DATETIME(3) NULL,
  `VC_SSNumber` VARCHAR(50) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(10) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email` VARCHAR(100) NULL,
  `VC_Chart_Number` VARCHAR(100) NULL,
  `SDT_Modified_ON` DATETIME(3) NOT NULL,
  PRIMARY KEY (`N_GU_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Image_Attachments` (
  `N_Img_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Attachment_Desc` VARCHAR(200) NULL,
  `VC_Attachment_Mime_Type` VARCHAR(20) NULL,
  `SDT_Attachment_Creation_Date` DATETIME(3) NULL,
  `VC_Attachment_File_Path` VARCHAR(200) NULL,
  `VC_Attachment_File_Name` VARCHAR(100) NULL,
  `VC_File_Type` VARCHAR(100) NULL,
  PRIMARY KEY (`N_Img_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Insurance_Contacts` (
  `N_Insurance_Contact_ID` DECIMAL(18,0) NOT NULL,
  `N_insurance_IDF` DECIMAL(18,0) NULL,
  `VC_Contact_First_Name` VARCHAR(50) NULL,
  `VC_Contact_Last_Name` VARCHAR(50) NULL,
  `VC_Contact_Designation` VARCHAR(100) NULL,
  `VC_Contact_Email_ID` VARCHAR(100) NULL,
  `VC_Insurance_Phone` VARCHAR(20) NULL,
  `VC_Insurance_Phone_Type` VARCHAR(15) NULL,
  `VC_Insurance_Phone2` VARCHAR(20) NULL,
  `VC_Insurance_Phone_Type2` VARCHAR(15) NULL,
  `VC_Insurance_Phone3` VARCHAR(20) NULL,
  `VC_Insurance_Phone_Type3` VARCHAR(15) NULL,
  `VC_Insurance_Fax` VARCHAR(20) NULL,
  `N_Insurance_Location_IDF` DECIMAL(18,0) NULL,
  `VC_Insurance_Cont_Memo` LONGTEXT NULL,
  `B_Contact_Deleted` BIT NULL,
  PRIMARY KEY (`N_Insurance_Contact_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Insurance_EDI` (
  `N_Insurance_EDI_ID` DECIMAL(18,0) NOT NULL,
  `N_Insurance_IDF` DECIMAL(18,0) NULL,
  `N_Payer_ID` VARCHAR(50) NULL,
  `VC_Entity_Code` VARCHAR(100) NULL,
  `VC_Entity_Type` VARCHAR(50) NULL,
  `VC_EDI_Code` VARCHAR(50) NULL,
  `VC_Ident_Code` VARCHAR(200) NULL,
  `B_Insurance_EDI_Deleted` BIT NULL,
  PRIMARY KEY (`N_Insurance_EDI_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Insurance_Locations` (
  `N_Insurance_Location_ID` DECIMAL(18,0) NOT NULL,
  `N_Insurance_IDF` DECIMAL(18,0) NULL,
  `VC_Insurance_Address1` VARCHAR(75) NULL,
  `VC_Insurance_Address2` VARCHAR(75) NULL,
  `VC_Insurance_City` VARCHAR(30) NULL,
  `VC_Insurance_State` VARCHAR(30) NULL,
  `VC_Insurance_Zip_Code` VARCHAR(10) NULL,
  `VC_Insurance_PO_Box` VARCHAR(10) NULL,
  `VC_insurance_Country` VARCHAR(30) NULL,
  `VC_Insurance_Phone` VARCHAR(20) NULL,
  `VC_Insurance_Fax` VARCHAR(20) NULL,
  `VC_Insurance_Email_ID` VARCHAR(100) NULL,
  `VC_Insurance_Address_Type` VARCHAR(50) NULL,
  `VC_Insurance_County` VARCHAR(100) NULL,
  `B_Insurance_Deleted` BIT NULL,
  PRIMARY KEY (`N_Insurance_Location_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Insurance_Realtime_Options` (
  `N_insurance_Realtime_ID` DECIMAL(18,0) NOT NULL,
  `N_Insurance_IDF` DECIMAL(18,0) NULL,
  `VC_Search_Option_Name` VARCHAR(100) NULL,
  `VC_Search_Fields` LONGTEXT NULL,
  `B_Insurance_Realtime_Deleted` BIT NULL,
  PRIMARY KEY (`N_insurance_Realtime_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Insurance_Type_Code` (
  `N_Ins_Type_ID` DECIMAL(18,0) NOT NULL,
  `VC_Ins_Code` VARCHAR(50) NULL,
  `VC_Ins_Type` VARCHAR(200) NULL,
  PRIMARY KEY (`N_Ins_Type_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_271` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Name` LONGTEXT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `SDT_CreatedBy_Date` DATETIME(3) NULL,
  `VC_UID` VARCHAR(50) NULL,
  `VC_270` LONGTEXT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Chart_Number` VARCHAR(50) NULL,
  `EligibleDate` DATETIME(3) NULL,
  `VC_InsuranceName` VARCHAR(255) NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_migration` (
  `id` DECIMAL(18,0) NOT NULL,
  `Chart_Number` VARCHAR(100) NULL,
  `Case_Number` VARCHAR(100) NULL,
  `Guarantor` VARCHAR(100) NULL,
  `Insured__1` VARCHAR(100) NULL,
  `Insured_Relationship__1` VARCHAR(100) NULL,
  `Insurance_Carrier__1` VARCHAR(100) NULL,
  `Policy_Number__1` VARCHAR(100) NULL,
  `Group_Number__1` VARCHAR(100) NULL,
  `Policy_is_Capitated` VARCHAR(100) NULL,
  `Policy__1_Start_Date` VARCHAR(100) NULL,
  `Policy__1_End_Date` VARCHAR(100) NULL,
  `Copayment_Amount` VARCHAR(100) NULL,
  `Insured__2` VARCHAR(100) NULL,
  `Insured_Relationship__2` VARCHAR(100) NULL,
  `Insurance_Carrier__2` VARCHAR(100) NULL,
  `Policy_Number__2` VARCHAR(100) NULL,
  `Group_Number__2` VARCHAR(100) NULL,
  `Policy__2_Start_Date` VARCHAR(100) NULL,
  `Policy__2_End_Date` VARCHAR(100) NULL,
  `Insured__3` VARCHAR(100) NULL,
  `Insured_Relationship__3` VARCHAR(100) NULL,
  `Insurance_Carrier__3` VARCHAR(100) NULL,
  `Policy_Number__3` VARCHAR(100) NULL,
  `Group_Number__3` VARCHAR(100) NULL,
  `Policy__3_Start_Date` VARCHAR(100) NULL,
  `Policy__3_End_Date` VARCHAR(100) NULL,
  PRIMARY KEY (`id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Migration_Copy` (
  `id` DECIMAL(18,0) NOT NULL,
  `Chart_Number` VARCHAR(100) NULL,
  `Case_Number` VARCHAR(100) NULL,
  `Guarantor` VARCHAR(100) NULL,
  `Insured__1` VARCHAR(100) NULL,
  `Insured_Relationship__1` VARCHAR(100) NULL,
  `Insurance_Carrier__1` VARCHAR(100) NULL,
  `Policy_Number__1` VARCHAR(100) NULL,
  `Group_Number__1` VARCHAR(100) NULL,
  `Policy_is_Capitated` VARCHAR(100) NULL,
  `Policy__1_Start_Date` VARCHAR(100) NULL,
  `Policy__1_End_Date` VARCHAR(100) NULL,
  `Copayment_Amount` VARCHAR(100) NULL,
  `Insured__2` VARCHAR(100) NULL,
  `Insured_Relationship__2` VARCHAR(100) NULL,
  `Insurance_Carrier__2` VARCHAR(100) NULL,
  `Policy_Number__2` VARCHAR(100) NULL,
  `Group_Number__2` VARCHAR(100) NULL,
  `Policy__2_Start_Date` VARCHAR(100) NULL,
  `Policy__2_End_Date` VARCHAR(100) NULL,
  `Insured__3` VARCHAR(100) NULL,
  `Insured_Relationship__3` VARCHAR(100) NULL,
  `Insurance_Carrier__3` VARCHAR(100) NULL,
  `Policy_Number__3` VARCHAR(100) NULL,
  `Group_Number__3` VARCHAR(100) NULL,
  `Policy__3_Start_Date` VARCHAR(100) NULL,
  `Policy__3_End_Date` VARCHAR(100) NULL,
  PRIMARY KEY (`id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Migration_Copy_P` (
  `id` DECIMAL(18,0) NOT NULL,
  `Chart_Number` VARCHAR(100) NULL,
  `Case_Number` VARCHAR(100) NULL,
  `Guarantor` VARCHAR(100) NULL,
  `Insured__1` VARCHAR(100) NULL,
  `Insured_Relationship__1` VARCHAR(100) NULL,
  `Insurance_Carrier__1` VARCHAR(100) NULL,
  `Policy_Number__1` VARCHAR(100) NULL,
  `Group_Number__1` VARCHAR(100) NULL,
  `Policy_is_Capitated` VARCHAR(100) NULL,
  `Policy__1_Start_Date` VARCHAR(100) NULL,
  `Policy__1_End_Date` VARCHAR(100) NULL,
  `Copayment_Amount` VARCHAR(100) NULL,
  `Insured__2` VARCHAR(100) NULL,
  `Insured_Relationship__2` VARCHAR(100) NULL,
  `Insurance_Carrier__2` VARCHAR(100) NULL,
  `Policy_Number__2` VARCHAR(100) NULL,
  `Group_Number__2` VARCHAR(100) NULL,
  `Policy__2_Start_Date` VARCHAR(100) NULL,
  `Policy__2_End_Date` VARCHAR(100) NULL,
  `Insured__3` VARCHAR(100) NULL,
  `Insured_Relationship__3` VARCHAR(100) NULL,
  `Insurance_Carrier__3` VARCHAR(100) NULL,
  `Policy_Number__3` VARCHAR(100) NULL,
  `Group_Number__3` VARCHAR(100) NULL,
  `Policy__3_Start_Date` VARCHAR(100) NULL,
  `Policy__3_End_Date` VARCHAR(100) NULL,
  PRIMARY KEY (`id`)
);

CREATE TABLE IF NOT EXISTS `tbl_EB_Master` (
  `N_EB_ID` DECIMAL(18,0) NOT NULL,
  `VC_EB_Code` VARCHAR(50) NULL,
  `VC_EB_Type` VARCHAR(100) NULL,
  PRIMARY KEY (`N_EB_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_271_Temp` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Value` LONGTEXT NULL,
  `VC_User_ID` VARCHAR(200) NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_837_Response_Mapping` (
  `N_Id` DECIMAL(18,0) NOT NULL,
  `N_837_Cl_Idf` DECIMAL(18,0) NOT NULL,
  `N_837_Det_Idf` DECIMAL(18,0) NOT NULL,
  `N_Response_Idf` DECIMAL(18,0) NOT NULL,
  `VC_File_Type` VARCHAR(50) NULL,
  `VC_Response_Text` LONGTEXT NULL,
  PRIMARY KEY (`N_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_AAA_Code` (
  `N_AAA_ID` DECIMAL(18,0) NOT NULL,
  `N_AAA_Code` DECIMAL(18,0) NULL,
  `VC_AAA_DESC` VARCHAR(200) NULL,
  PRIMARY KEY (`N_AAA_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Audit_Trail` (
  `N_Audit_ID` DECIMAL(18,0) NOT NULL,
  `VC_Login_ID` VARCHAR(50) NULL,
  `VC_Audit_Desc` VARCHAR(200) NULL,
  `SDT_Audit_Date` DATETIME(3) NULL,
  `VC_Audit_IP_Address` VARCHAR(50) NULL,
  `VC_Audit_Type` INT NULL,
  PRIMARY KEY (`N_Audit_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Claims` (
  `ClaimID` DECIMAL(18,0) NOT NULL,
  `PatientID` DECIMAL(18,0) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `Claim_Number` DECIMAL(18,0) NOT NULL,
  `Case_Number` DECIMAL(18,0) NULL,
  `Billing_Code` VARCHAR(10) NULL,
  `Indicator_1` VARCHAR(10) NULL,
  `Batch_Number_1` INT NULL,
  `Batch_Number_2` INT NULL,
  `Batch_Number_3` INT NULL,
  `EMC_Receiver_1` VARCHAR(10) NULL,
  `EMC_Receiver_2` VARCHAR(10) NULL,
  `EMC_Receiver_3` VARCHAR(10) NULL,
  `Insurance_Code_1` DECIMAL(18,0) NULL,
  `Insurance_Code_2` DECIMAL(18,0) NULL,
  `Insurance_Code_3` DECIMAL(18,0) NULL,
  `ProviderID` DECIMAL(18,0) NULL,
  `Primary_Billing_Method` VARCHAR(5) NULL,
  `Secondary_Billing_Method` VARCHAR(5) NULL,
  `Tertiary_Billing_Method` VARCHAR(5) NULL,
  `Claim_Status_1` VARCHAR(5) NULL,
  `Claim_Status_2` VARCHAR(5) NULL,
  `Claim_Status_3` VARCHAR(5) NULL,
  `Primary_Billing_Date` DATE NULL,
  `Secondary_Billing_Date` DATE NULL,
  `Tertiary_Billing_Date` DATE NULL,
  `Primary_Submission_Count` INT NULL,
  `Secondary_Submission_Cnt` INT NULL,
  `Tertiary_Submission_Count` INT NULL,
  `Date_Created` DATE NULL,
  `Comment` LONGTEXT NULL,
  `Initial_Billing_Date_1` DATE NULL,
  `Initial_Billing_Date_2` DATE NULL,
  `Initial_Billing_Date_3` DATE NULL,
  `User_Code` VARCHAR(10) NULL,
  `Diagnosis_Code_1` VARCHAR(20) NULL,
  `Diagnosis_Code_2` VARCHAR(20) NULL,
  `Diagnosis_Code_3` VARCHAR(20) NULL,
  `Diagnosis_Code_4` VARCHAR(20) NULL,
  `Date_Modified` DATETIME(3) NULL,
  `Frequency_Type` VARCHAR(5) NULL,
  `Facility` VARCHAR(10) NULL,
  `First_Date_of_Service` DATETIME(3) NULL,
  `Amount` DECIMAL(22,4) NULL,
  `Primary_Sent` BIT NULL,
  `Secondary_Sent` BIT NULL,
  `Tertiary_Sent` BIT NULL,
  `Diagnosis_Code5` VARCHAR(10) NULL,
  `Diagnosis_Code6` VARCHAR(10) NULL,
  `Diagnosis_Code7` VARCHAR(10) NULL,
  `Diagnosis_Code8` VARCHAR(10) NULL,
  `Diagnosis_Code1_POA` VARCHAR(5) NULL,
  `Diagnosis_Code2_POA` VARCHAR(5) NULL,
  `Diagnosis_Code3_POA` VARCHAR(5) NULL,
  `Diagnosis_Code4_POA` VARCHAR(5) NULL,
  `Diagnosis_Code5_POA` VARCHAR(5) NULL,
  `Diagnosis_Code6_POA` VARCHAR(5) NULL,
  `Diagnosis_Code7_POA` VARCHAR(5) NULL,
  `Diagnosis_Code8_POA` VARCHAR(5) NULL,
  `Note_Reference_Code` VARCHAR(5) NULL,
  `Claim_Note` VARCHAR(100) NULL,
  `Contract_Type_Code` VARCHAR(5) NULL,
  `Contract_Amount` DECIMAL(22,4) NULL,
  `Contract_Percent` DOUBLE NULL,
  `Contract_Code` VARCHAR(50) NULL,
  `Terms_Discount_Percent` DOUBLE NULL,
  `Contract_Version_Identifier` VARCHAR(50) NULL,
  `Diagnosis_Code9` VARCHAR(10) NULL,
  `Diagnosis_Code10` VARCHAR(10) NULL,
  `Diagnosis_Code11` VARCHAR(10) NULL,
  `Diagnosis_Code12` VARCHAR(10) NULL,
  `Diagnosis_Code9_POA` VARCHAR(5) NULL,
  `Diagnosis_Code10_POA` VARCHAR(5) NULL,
  `Diagnosis_Code11_POA` VARCHAR(5) NULL,
  `Diagnosis_Code12_POA` VARCHAR(5) NULL,
  `Purch_Svc_Amt` DECIMAL(22,4) NULL,
  `MigrationDate` DATETIME(3) NULL,
  `B_Is_Audit_Completed` BIT NULL,
  `SourceFrom` VARCHAR(50) NULL,
  `AppointmentID` DECIMAL(18,0) NULL,
  `N_Status_ID` INT NULL,
  `Place_Of_Service` INT NULL,
  `Authorization_Number` VARCHAR(50) NULL,
  `CLIA_Number` VARCHAR(50) NULL,
  `Copay_Amount` DECIMAL(9,2) NULL,
  `Referring_Provide_ID` INT NULL,
  `Hospitalization_Date_From` DATETIME(3) NULL,
  `Hospitalization_Date_To` DATETIME(3) NULL,
  `Insurance_Type` VARCHAR(50) NULL,
  `Insurance_Name` VARCHAR(100) NULL,
  `Group_Number` VARCHAR(50) NULL,
  `Policy_Number` VARCHAR(50) NULL,
  `DOS` DATETIME(3) NULL,
  `Insurance_Name_2` VARCHAR(100) NULL,
  `Insurance_Name_3` VARCHAR(100) NULL,
  `Group_Num_2` VARCHAR(50) NULL,
  `Group_Num_3` VARCHAR(50) NULL,
  `Policy_Num_2` VARCHAR(50) NULL,
  `Policy_Num_3` VARCHAR(50) NULL,
  `SubmittedBy` VARCHAR(50) NULL,
  `SDT_SubmissionDate` DATETIME(3) NULL,
  `ReSubmittedBy` VARCHAR(50) NULL,
  `SDT_ReSubmissionDate` DATETIME(3) NULL,
  PRIMARY KEY (`ClaimID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_837_Claims_details` (
  `N_837_Idf` DECIMAL(18,0) NOT NULL,
  `N_837Det_Id` DECIMAL(18,0) NOT NULL,
  `N_ST_Ctrl_Num` DECIMAL(18,0) NULL,
  `VC_Claim_Ixtavio_Id` VARCHAR(50) NULL,
  `N_Total_Amount` DECIMAL(18,2) NULL,
  `PatientId` DECIMAL(18,0) NULL,
  `DateOfService` DATETIME(3) NULL,
  `VC_999_Claim_Status` VARCHAR(1) NULL,
  `VC_277CA_RPT52_Claim_Status` VARCHAR(5) NULL,
  `VC_277CA_RPT53_Claim_Status` VARCHAR(5) NULL,
  `N_Total_Quantity` DECIMAL(18,0) NULL,
  `N_277CA_RPT52_Total_Accepted_Quantity` DECIMAL(18,0) NULL,
  `N_277CA_RPT52_Total_Accepted_Amount` DECIMAL(18,2) NULL,
  `B_999_Claim_Status` BIT NULL,
  `B_277CA_RPT52_Claim_Status` BIT NULL,
  `B_277CA_RPT53_Claim_Status` BIT NULL,
  `VC_Emdeon_Trace_No` VARCHAR(50) NULL,
  `Vc_Payer_Name` VARCHAR(200) NULL,
  `Vc_Patient_PlanId` VARCHAR(200) NULL,
  `VC_Submitted_InsuranceType` VARCHAR(20) NULL,
  `VC_PayerId` VARCHAR(20) NULL,
  `N_277CA_RPT53_Total_Accepted_Quantity` DECIMAL(18,0) NULL,
  `N_277CA_RPT53_Total_Accepted_Amount` DECIMAL(18,2) NULL,
  `VC_Emdeon_Status_Category_Code` VARCHAR(5) NULL,
  `VC_Payer_Status_Category_Code` VARCHAR(5) NULL,
  `VC_Payer_Trace_No` VARCHAR(50) NULL,
  `N_Status` INT NULL,
  `SDT_TransactionRejectionDate` DATETIME(3) NULL,
  PRIMARY KEY (`N_837Det_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_ERAs` (
  `N_ERA_Id` DECIMAL(18,0) NOT NULL,
  `N_Seg_IdF` DECIMAL(18,0) NOT NULL,
  `VC_Financial_Handling_Code` VARCHAR(5) NULL,
  `Payment_Amount` DECIMAL(18,2) NULL,
  `Credit_Debit_Flag` VARCHAR(1) NULL,
  `Payment_Method_Code` VARCHAR(10) NULL,
  `Payer_Bank_ABA_Routing_Number` VARCHAR(50) NULL,
  `Payer_Account_Number` VARCHAR(50) NULL,
  `Payee_Bank_ABA_Routing_Number` VARCHAR(50) NULL,
  `Payee_Account_Number` VARCHAR(50) NULL,
  `Version_Number` VARCHAR(100) NULL,
  `Payment_Effective_Date` DATETIME(3) NULL,
  `EFT_Check_Reference_Number` VARCHAR(50) NULL,
  `Payers_Tin` VARCHAR(50) NULL,
  `Receiver_Identification` VARCHAR(50) NULL,
  `Production_Date` DATETIME(3) NULL,
  `Payer_Id` VARCHAR(50) NULL,
  `VC_PR_Name` VARCHAR(200) NULL,
  `Medicaid_Service_PlanID` VARCHAR(50) NULL,
  `VC_PR_Address1` VARCHAR(100) NULL,
  `VC_PR_Address2` VARCHAR(100) NULL,
  `PR_City` VARCHAR(50) NULL,
  `PR_State` VARCHAR(50) NULL,
  `PR_ZipCode` VARCHAR(50) NULL,
  `Additional_Payer_Id` VARCHAR(50) NULL,
  `PR_Business_Contact_Name` VARCHAR(100) NULL,
  `PR_Business_Contact_Type` VARCHAR(10) NULL,
  `PR_Business_Contact_number` VARCHAR(50) NULL,
  `PR_Technical_Contact_Name` VARCHAR(100) NULL,
  `PR_Technical_Contact_Type` VARCHAR(10) NULL,
  `PR_Technical_Contact_Number` VARCHAR(50) NULL,
  `PR_WebSite` VARCHAR(50) NULL,
  `PE_Name` VARCHAR(200) NULL,
  `PE_NPI` VARCHAR(50) NULL,
  `PE_Address_1` VARCHAR(100) NULL,
  `PE_Address_2` VARCHAR(100) NULL,
  `PE_City` VARCHAR(50) NULL,
  `PE_State` VARCHAR(50) NULL,
  `PE_ZipCode` VARCHAR(50) NULL,
  `PE_TaxID` VARCHAR(50) NULL,
  `Payment_Delivery_Mode` VARCHAR(50) NULL,
  `Delivery_Name` VARCHAR(100) NULL,
  `Delivery_Number` VARCHAR(50) NULL,
  `ClientId` DECIMAL(18,0) NULL,
  `N_InsuranceId` DECIMAL(18,0) NULL,
  PRIMARY KEY (`N_ERA_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Emdeon_ERA_Claims` (
  `N_ERAClaim_Id` DECIMAL(18,0) NOT NULL,
  `N_ERA_Idf` DECIMAL(18,0) NULL,
  `Patient_Control_Number` VARCHAR(50) NULL,
  `Claim837_Det_Id` DECIMAL(18,0) NULL,
  `Status_Code` VARCHAR(5) NULL,
  `Claim_Number` VARCHAR(50) NULL,
  `Charge_Amount` DECIMAL(18,2) NULL,
  `Payment_Amount` DECIMAL(18,2) NULL,
  `Coverage_Amount` DECIMAL(18,2) NULL,
  `Filing_Code` VARCHAR(5) NULL,
  `Payer_Control_Number` VARCHAR(30) NULL,
  `Place_Of_Service` VARCHAR(10) NULL,
  `Frequence_Code` VARCHAR(5) NULL,
  `N_Patient_Id` DECIMAL(18,0) NULL,
  `Patient_First_Name` VARCHAR(50) NULL,
  `Patient_Last_Name` VARCHAR(50) NULL,
  `Patient_Identification_Type` VARCHAR(5) NULL,
  `Patient_Identificaton` VARCHAR(50) NULL,
  `Insured_First_Name` VARCHAR(50) NULL,
  `Insured_Last_Name` VARCHAR(50) NULL,
  `Insured_Identification_Type` VARCHAR(5) NULL,
  `Insured_Identificaton` VARCHAR(50) NULL,
  `Patient_Group_Number` VARCHAR(50) NULL,
  `Coverage_Contract_Code` VARCHAR(100) NULL,
  `Service_Provider_NPI` VARCHAR(50) NULL,
  `Service_Provier_TaxId` VARCHAR(50) NULL,
  `Service_Provier_First_Name` VARCHAR(50) NULL,
  `Service_Provier_Last_Name` VARCHAR(50) NULL,
  `Received_Date` DATETIME(3) NULL,
  `Statement_FromDate` DATETIME(3) NULL,
  `Statement_ToDate` DATETIME(3) NULL,
  `CrossOver_Carrier_Id` VARCHAR(50) NULL,
  `CrossOver_Carrier_Name` VARCHAR(50) NULL,
  `Coverage_Expiring_Date` DATETIME(3) NULL,
  `Communication_Type` VARCHAR(5) NULL,
  `Communication_Number` VARCHAR(50) NULL,
  `SDT_Posted_On` DATETIME(3) NULL,
  `VC_PostedBy` VARCHAR(20) NULL,
  `Interest_Amount` DECIMAL(18,2) NULL,
  `Discount_Amount` DECIMAL(18,2) NULL,
  `Corrected_Patient_Insured_First_Name` VARCHAR(100) NULL,
  `Corrected_Patient_Insured_Last_Name` VARCHAR(100) NULL,
  `Corrected_Patient_Insured_Identification` VARCHAR(100) NULL,
  PRIMARY KEY (`N_ERAClaim_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_HH_Appointments` (
  `AppointmentID` DECIMAL(18,0) NOT NULL,
  `PatientID` DECIMAL(18,0) NOT NULL,
  `Description` VARCHAR(200) NULL,
  `HealingClassificationID` DECIMAL(18,0) NULL,
  `HealingInitialDate` DATETIME(3) NULL,
  `Location` DECIMAL(18,0) NULL,
  `Notes` LONGTEXT NULL,
  `ProviderStatus` INT NULL,
  `PCPName` VARCHAR(200) NULL,
  `SelfPaid` BIT NOT NULL,
  `EligibilityStatus` INT NULL,
  `AppointmentStatus` INT NULL,
  `ReasonForCancellation` LONGTEXT NULL,
  `WL#` INT NULL,
  `AvailabilityID` CHAR(36) NULL,
  `ProviderID` DECIMAL(18,0) NULL,
  `ReferenceID` INT NULL,
  `ReferringProviderID` DECIMAL(18,0) NULL,
  `BookingDateTime` DATETIME(3) NULL,
  `UserCode` VARCHAR(50) NULL,
  `NewPatient` BIT NOT NULL,
  `CoPayStatus` INT NULL,
  `CoPayPaid` DECIMAL(18,2) NULL,
  `CoPayWaived` DECIMAL(18,2) NULL,
  `CoPayRequired` DECIMAL(18,2) NULL,
  `StartDateTime` DATETIME(3) NULL,
  `EndDateTime` DATETIME(3) NULL,
  `EnthincityID` DECIMAL(18,0) NULL,
  `RaceID` DECIMAL(18,0) NULL,
  `CheckedOutBy` DECIMAL(18,0) NULL,
  `ServiceCode` VARCHAR(50) NULL,
  `LanguageID` DECIMAL(18,0) NULL,
  `WalkIn` BIT NOT NULL,
  `SickVisit` BIT NOT NULL,
  `IllnessType` INT NULL,
  `SDT_Modified_ON` DATETIME(3) NULL,
  `SDT_Created_ON` DATETIME(3) NULL,
  `CreatedBy` VARCHAR(50) NULL,
  `ModifiedBy` VARCHAR(50) NULL,
  `Visit_Type` INT NULL,
  `Other` LONGTEXT NULL,
  `AppID` DECIMAL(18,0) NULL,
  `IsMedisoftAppointment` BIT NULL,
  `OpenCopayBalance` DECIMAL(18,2) NULL,
  `PaymentComments` LONGTEXT NULL,
  `ClassificationSetupID` DECIMAL(18,0) NULL,
  `CheckInDateTime` DATETIME(3) NULL,
  `CheckOutDateTime` DATETIME(3) NULL,
  `ReportDateTime` DATETIME(3) NULL,
  `UsherDateTime` DATETIME(3) NULL,
  `VC_SelectedCopay` VARCHAR(20) NULL,
  PRIMARY KEY (`AppointmentID`)
);

CREATE TABLE IF NOT EXISTS `tbl_HH_Copay_History` (
  `ID` DECIMAL(18,0) NOT NULL,
  `PatientID` DECIMAL(18,0) NOT NULL,
  `ProviderID` DECIMAL(18,0) NOT NULL,
  `AppointmentDate` DATETIME(3) NOT NULL,
  `CoPayBalance` DECIMAL(19,4) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client` (
  `N_Client_ID` DECIMAL(18,0) NOT NULL,
  `VC_Client_Name` LONGTEXT NULL,
  `VC_DBA` VARCHAR(50) NULL,
  `N_Ind_Code_IDF` DECIMAL(18,0) NULL,
  `VC_Entity_Type` VARCHAR(50) NULL,
  `VC_Speciality_Taxonomy` LONGTEXT NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Fax` VARCHAR(20) NULL,
  `B_Is_Chart_Auto` BIT NULL,
  `VC_NPI` LONGTEXT NULL,
  `VC_Tax_ID` LONGTEXT NULL,
  `VC_CLIA` LONGTEXT NULL,
  `VC_AX_Client_ID` VARCHAR(50) NULL,
  `VC_Service_Code` LONGTEXT NULL,
  `VC_Healing_Classification` LONGTEXT NULL,
  `VC_System_Name` VARCHAR(100) NULL,
  `VC_MAC_ID` VARCHAR(100) NULL,
  `VC_CreatedBy_IDF` VARCHAR(50) NULL,
  `SD_Created_ON` DATETIME(3) NULL,
  `VC_ModifiedBy_IDF` VARCHAR(50) NULL,
  `SDT_Modified_ON` DATETIME(3) NULL,
  `VC_Client_Note` LONGTEXT NULL,
  `VC_UID` VARCHAR(50) NULL,
  `VC_PWD` LONGTEXT NULL,
  `B_Is_Deleted` BIT NULL,
  `SDT_Register_ON` DATETIME(3) NULL,
  `VC_SQuestion` LONGTEXT NULL,
  `VC_SAnswer` LONGTEXT NULL,
  `VC_Domain_Name` VARCHAR(200) NULL,
  `VC_Terminals_Required` VARCHAR(50) NULL,
  `VC_Users_Name` VARCHAR(50) NULL,
  `N_ChartNumber_Type` INT NULL,
  `N_Starting_ChartNumber` VARCHAR(50) NULL,
  `HF_Location` VARCHAR(55) NULL,
  `ColorCode` VARCHAR(10) NULL,
  `ColorName` VARCHAR(50) NULL,
  `VC_Disclaimer_Note` LONGTEXT NULL,
  PRIMARY KEY (`N_Client_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Insurance_Matrix` (
  `N_IM_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `N_Insurance_IDF` DECIMAL(18,0) NULL,
  `VC_PIN` VARCHAR(50) NULL,
  `SDT_Participation_Date` DATETIME(3) NULL,
  `SDT_Termination_Date` DATETIME(3) NULL,
  PRIMARY KEY (`N_IM_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Provider` (
  `N_PRO_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Salutation` VARCHAR(20) NULL,
  `VC_First_Name` LONGTEXT NULL,
  `VC_Last_Name` LONGTEXT NULL,
  `VC_Gender` VARCHAR(15) NULL,
  `SDT_DOB` LONGTEXT NULL,
  `VC_SSN` LONGTEXT NULL,
  `VC_Credentials` VARCHAR(50) NULL,
  `VC_Speciality_Taxonomy` LONGTEXT NULL,
  `VC_Practice_Type` VARCHAR(50) NULL,
  `VC_AX_Provider_ID` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email_ID` VARCHAR(100) NULL,
  `VC_NPI` LONGTEXT NULL,
  `VC_Tax_ID` LONGTEXT NULL,
  `VC_CLIA_Location` LONGTEXT NULL,
  `VC_Licence_State` LONGTEXT NULL,
  `VC_DEA_State` LONGTEXT NULL,
  `VC_CDS_State` LONGTEXT NULL,
  `VC_CHAQ_State` LONGTEXT NULL,
  `VC_Middle_Name` VARCHAR(50) NULL,
  `VC_IM` LONGTEXT NULL,
  `VC_PRO` LONGTEXT NULL,
  `VC_HA` LONGTEXT NULL,
  `VC_Provider_Code` VARCHAR(100) NULL,
  `B_Is_CPA` BIT NULL,
  `SDT_Effective_Date` DATETIME(3) NULL,
  `SDT_Termination_Date` DATETIME(3) NULL,
  `SDT_DateFrom` DATETIME(3) NULL,
  `SDT_DateTo` DATETIME(3) NULL,
  `Medisoft_Code` VARCHAR(10) NULL,
  `VC_Code` VARCHAR(2) NULL,
  `IsDefault` BIT NOT NULL,
  PRIMARY KEY (`N_PRO_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_ProviderInsurance` (
  `N_Id` DECIMAL(18,0) NOT NULL,
  `N_Client_Idf` DECIMAL(18,0) NULL,
  `N_Provider_Idf` DECIMAL(18,0) NULL,
  `N_Insurance_Id` DECIMAL(18,0) NULL,
  `VC_Box33NPI` VARCHAR(100) NULL,
  `VC_Box24NPI` VARCHAR(100) NULL,
  `VC_Tax_ID` VARCHAR(100) NULL,
  `VC_Billing_ProviderName` LONGTEXT NULL,
  PRIMARY KEY (`N_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Industry_Codes` (
  `N_Ind_ID` DECIMAL(18,0) NOT NULL,
  `N_Ind_Code` DECIMAL(18,0) NULL,
  `VC_Ind_Name` VARCHAR(50) NULL,
  PRIMARY KEY (`N_Ind_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Insurance` (
  `N_Insurance_ID` DECIMAL(18,0) NOT NULL,
  `VC_Insurance_Company_Name` VARCHAR(200) NULL,
  `VC_Insurance_Address1` VARCHAR(75) NULL,
  `VC_Insurance_Address2` VARCHAR(75) NULL,
  `VC_Insurance_City` VARCHAR(30) NULL,
  `VC_Insurance_State` VARCHAR(30) NULL,
  `VC_Insurance_Zip_Code` VARCHAR(10) NULL,
  `VC_Insurance_PO_Box` VARCHAR(10) NULL,
  `VC_insurance_Country` VARCHAR(30) NULL,
  `VC_Insurance_Phone` VARCHAR(20) NULL,
  `VC_Insurance_Fax` VARCHAR(20) NULL,
  `VC_Insurance_Email_ID` VARCHAR(100) NULL,
  `VC_Insurance_Service_Code` LONGTEXT NULL,
  `VC_Insurance_RSS_Link` VARCHAR(100) NULL,
  `N_Insurance_Third_party_ID` DECIMAL(18,0) NULL,
  `VC_Insurance_Alias_Name` LONGTEXT NULL,
  `VC_Insurance_Memo` LONGTEXT NULL,
  `VC_Insurance_CreatedBy_IDF` VARCHAR(20) NULL,
  `SDT_Insurance_Created_ON` DATETIME(3) NULL,
  `VC_Insurance_ModifiedBy_IDF` VARCHAR(20) NULL,
  `SDT_Insurance_Modified_ON` DATETIME(3) NULL,
  `B_Insurance_Is_Deleted` BIT NULL,
  `VC_Insurance_Company_Code` VARCHAR(50) NULL,
  `B_Is_Bill_Electronic` BIT NULL,
  `B_Is_Claim_Bill_Electronic` BIT NULL,
  `VC_HF_Payer_ID` VARCHAR(20) NULL,
  `HF_Claim_PayerID` VARCHAR(20) NULL,
  `Emdeon837ID` VARCHAR(50) NULL,
  `VC_insurance_Payer_Id` VARCHAR(50) NULL,
  `VC_Claim_Filling_Indicator` VARCHAR(50) NULL,
  PRIMARY KEY (`N_Insurance_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Location` (
  `N_ID` INT NOT NULL,
  `N_ClientIDF` DECIMAL(18,0) NOT NULL,
  `VC_Facility_Code` VARCHAR(50) NOT NULL,
  `VC_Name` VARCHAR(100) NOT NULL,
  `VC_LocationCode` VARCHAR(100) NOT NULL,
  `B_Is_Active` BIT NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Medi_Phy` (
  `MedisoftPhyID` DECIMAL(18,0) NOT NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `Code` VARCHAR(5) NULL,
  `Last_Name` VARCHAR(20) NULL,
  `First_Name` VARCHAR(15) NULL,
  `Middle_Initial` VARCHAR(1) NULL,
  `Credentials` VARCHAR(10) NULL,
  `Street_1` VARCHAR(30) NULL,
  `Street_2` VARCHAR(30) NULL,
  `City` VARCHAR(20) NULL,
  `State` VARCHAR(2) NULL,
  `Zip_Code` VARCHAR(10) NULL,
  `Phone` VARCHAR(13) NULL,
  `Fax` VARCHAR(13) NULL,
  `SSN_or_Fed_Tax_ID` VARCHAR(11) NULL,
  `Federal_Tax_ID_Indicator` BIT NULL,
  `License_Number` VARCHAR(15) NULL,
  `Signature_on_File` BIT NULL,
  `Medicare_PIN` VARCHAR(20) NULL,
  `Medicaid_PIN` VARCHAR(20) NULL,
  `Champus_PIN` VARCHAR(20) NULL,
  `Blue_Cross_Shield_PIN` VARCHAR(20) NULL,
  `Commercial_PIN` VARCHAR(20) NULL,
  `Group_PIN` VARCHAR(20) NULL,
  `HMO_PIN` VARCHAR(20) NULL,
  `PPO_PIN` VARCHAR(20) NULL,
  `Medicare_Group_ID` VARCHAR(20) NULL,
  `Medicaid_Group_ID` VARCHAR(20) NULL,
  `BC_BS_Group_ID` VARCHAR(20) NULL,
  `Other_Group_ID` VARCHAR(20) NULL,
  `EMC_ID` VARCHAR(5) NULL,
  `Medicare_Particp_Provider` BIT NULL,
  `UPIN` VARCHAR(20) NULL,
  `Extra_1` VARCHAR(10) NULL,
  `Extra_2` VARCHAR(10) NULL,
  `Specialty` VARCHAR(20) NULL,
  `Security_Level` INT NULL,
  `SB_Number` VARCHAR(2) NULL,
  `SB_Report_File` VARCHAR(10) NULL,
  `SOF_Date` DATE NULL,
  `User_Code` VARCHAR(10) NULL,
  `Date_Created` DATE NULL,
  `TAT_Number` VARCHAR(11) NULL,
  `CLIA_Number` VARCHAR(10) NULL,
  `National_Provider_Identifier` VARCHAR(15) NULL,
  `DEA_Registration` VARCHAR(20) NULL,
  `EMail` VARCHAR(35) NULL,
  `Office` VARCHAR(13) NULL,
  `Cell` VARCHAR(13) NULL,
  `Date_Modified` DATETIME(3) NULL,
  `Inactive` BIT NULL,
  `EntityType` INT NULL,
  `Hospice_Employee` BIT NULL,
  `Payee_Number` VARCHAR(15) NULL,
  `Taxonomy_Code` VARCHAR(10) NULL,
  `Class` VARCHAR(5) NULL,
  `Mammography_Cert_Num` VARCHAR(10) NULL,
  `Care_Plan_Oversight_Number` VARCHAR(10) NULL,
  `Process_Eligibility` BIT NULL,
  `MigrationDate` DATETIME(3) NULL,
  PRIMARY KEY (`MedisoftPhyID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Migration_Copy_P_Relation_Case_Num` (
  `id` DECIMAL(18,0) NOT NULL,
  `Chart_Number` VARCHAR(100) NULL,
  `Case_Number` VARCHAR(100) NULL,
  `Guarantor` VARCHAR(100) NULL,
  `Insured__1` VARCHAR(100) NULL,
  `Insured_Relationship__1` VARCHAR(100) NULL,
  `Insurance_Carrier__1` VARCHAR(100) NULL,
  `Policy_Number__1` VARCHAR(100) NULL,
  `Group_Number__1` VARCHAR(100) NULL,
  `Policy_is_Capitated` VARCHAR(100) NULL,
  `Policy__1_Start_Date` VARCHAR(100) NULL,
  `Policy__1_End_Date` VARCHAR(100) NULL,
  `Copayment_Amount` VARCHAR(100) NULL,
  `Insured__2` VARCHAR(100) NULL,
  `Insured_Relationship__2` VARCHAR(100) NULL,
  `Insurance_Carrier__2` VARCHAR(100) NULL,
  `Policy_Number__2` VARCHAR(100) NULL,
  `Group_Number__2` VARCHAR(100) NULL,
  `Policy__2_Start_Date` VARCHAR(100) NULL,
  `Policy__2_End_Date` VARCHAR(100) NULL,
  `Insured__3` VARCHAR(100) NULL,
  `Insured_Relationship__3` VARCHAR(100) NULL,
  `Insurance_Carrier__3` VARCHAR(100) NULL,
  `Policy_Number__3` VARCHAR(100) NULL,
  `Group_Number__3` VARCHAR(100) NULL,
  `Policy__3_Start_Date` VARCHAR(100) NULL,
  `Policy__3_End_Date` VARCHAR(100) NULL,
  PRIMARY KEY (`id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Migration_Copy_T` (
  `id` DECIMAL(18,0) NOT NULL,
  `Chart_Number` VARCHAR(255) NULL,
  `Case_Number` VARCHAR(100) NULL,
  `Guarantor` VARCHAR(100) NULL,
  `Insured__1` VARCHAR(100) NULL,
  `Insured_Relationship__1` VARCHAR(100) NULL,
  `Insurance_Carrier__1` VARCHAR(100) NULL,
  `Policy_Number__1` VARCHAR(100) NULL,
  `Group_Number__1` VARCHAR(100) NULL,
  `Policy_is_Capitated` VARCHAR(100) NULL,
  `Policy__1_Start_Date` VARCHAR(100) NULL,
  `Policy__1_End_Date` VARCHAR(100) NULL,
  `Copayment_Amount` VARCHAR(100) NULL,
  `Insured__2` VARCHAR(100) NULL,
  `Insured_Relationship__2` VARCHAR(100) NULL,
  `Insurance_Carrier__2` VARCHAR(100) NULL,
  `Policy_Number__2` VARCHAR(100) NULL,
  `Group_Number__2` VARCHAR(100) NULL,
  `Policy__2_Start_Date` VARCHAR(100) NULL,
  `Policy__2_End_Date` VARCHAR(100) NULL,
  `Insured__3` VARCHAR(100) NULL,
  `Insured_Relationship__3` VARCHAR(100) NULL,
  `Insurance_Carrier__3` VARCHAR(100) NULL,
  `Policy_Number__3` VARCHAR(100) NULL,
  `Group_Number__3` VARCHAR(100) NULL,
  `Policy__3_Start_Date` VARCHAR(100) NULL,
  `Policy__3_End_Date` VARCHAR(100) NULL,
  PRIMARY KEY (`id`)
);

CREATE TABLE IF NOT EXISTS `tbl_migration_Secondary_type` (
  `N_Patient_ID` DECIMAL(18,0) NULL,
  `ins_type` VARCHAR(255) NULL,
  `case_num` VARCHAR(50) NULL,
  `ins_name` VARCHAR(100) NULL,
  `ins_id` DECIMAL(18,2) NULL,
  `policy_num` VARCHAR(50) NULL,
  `group_num` VARCHAR(50) NULL,
  `capitated` VARCHAR(50) NULL,
  `effective_date` VARCHAR(50) NULL,
  `termination_date` VARCHAR(50) NULL,
  `pcpoffice` VARCHAR(50) NULL,
  `sub_char` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_Migration_Summary` (
  `ID` BIGINT NOT NULL,
  `ClientID` DECIMAL(18,0) NOT NULL,
  `MigrationDate` DATETIME(3) NULL,
  `TotalPatients` INT NULL,
  `MigratedPatients` INT NULL,
  `TotalInsurances` INT NULL,
  `MigratedInsurances` INT NULL,
  `TotalClaims` INT NULL,
  `MigratedClaims` INT NULL,
  `TotalTransactions` INT NULL,
  `MigratedTransactions` INT NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient` (
  `N_Patient_ID` DECIMAL(18,0) NOT NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(10) NULL,
  `VC_Suffix_Name` VARCHAR(50) NULL,
  `VC_Gender` VARCHAR(20) NULL,
  `SDT_DOB` DATETIME(3) NULL,
  `VC_SSNumber` VARCHAR(50) NULL,
  `VC_Handicaped` VARCHAR(50) NULL,
  `VC_Handicaped_Note` LONGTEXT NULL,
  `VC_Student_Status` VARCHAR(50) NULL,
  `VC_Marital_Status` VARCHAR(50) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(50) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Fax` VARCHAR(20) NULL,
  `VC_Email` VARCHAR(100) NULL,
  `VC_Primery_Service_Provider` LONGTEXT NULL,
  `VC_CreatedBy_IDF` VARCHAR(50) NULL,
  `SD_Created_ON` DATETIME(3) NULL,
  `VC_ModifiedBy_IDF` VARCHAR(50) NULL,
  `SDT_Modified_ON` DATETIME(3) NULL,
  `B_Is_Deleted` BIT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Chart_Number` VARCHAR(100) NULL,
  `VC_Coverage_Status` VARCHAR(50) NULL,
  `VC_School_Name` VARCHAR(100) NULL,
  `VC_Type` VARCHAR(50) NULL,
  `VC_Subscriber_Relationship` VARCHAR(50) NULL,
  `N_Subscriber_ID` DECIMAL(18,0) NULL,
  `VC_Guardian_Relationship` VARCHAR(50) NULL,
  `N_Guardian_ID` DECIMAL(18,0) NULL,
  `SDT_Signature_Date` DATETIME(3) NULL,
  `VC_Subscriber_Relationship2` VARCHAR(50) NULL,
  `N_Subscriber_ID2` DECIMAL(18,0) NULL,
  `VC_Session_User` VARCHAR(50) NULL,
  `B_Is_Edit` VARCHAR(3) NULL,
  `B_Is_InActive` BIT NOT NULL,
  `EthnicityID` DECIMAL(18,0) NULL,
  `RaceID` DECIMAL(18,0) NULL,
  `LanguageID` DECIMAL(18,0) NULL,
  `RelationShipID` DECIMAL(18,0) NULL,
  `B_Is_Ixtavio` BIT NULL,
  `VC_Present_Status` VARCHAR(50) NULL,
  `CoPayBalance` DECIMAL(18,2) NULL,
  `OtherBalance` DECIMAL(18,2) NULL,
  `SDT_Migration_Date` DATETIME(3) NULL,
  `SkypeID` VARCHAR(100) NULL,
  `VC_PCPName` VARCHAR(100) NULL,
  PRIMARY KEY (`N_Patient_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Doc_Attachments` (
  `N_Doc_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Attachment_Desc` VARCHAR(200) NULL,
  `VC_Attachment_Mime_Type` VARCHAR(20) NULL,
  `SDT_Attachment_Creation_Date` DATETIME(3) NULL,
  `VC_Attachment_File_Path` VARCHAR(200) NULL,
  `VC_Attachment_File_Name` VARCHAR(100) NULL,
  PRIMARY KEY (`N_Doc_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Emergency_Contact_Person` (
  `N_EMG_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(30) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email` VARCHAR(100) NULL,
  PRIMARY KEY (`N_EMG_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Employer_Details` (
  `N_EMP_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Org_Name` VARCHAR(200) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(10) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Emp_Status` VARCHAR(50) NULL,
  `SDT_Retirement_Date` DATETIME(3) NULL,
  PRIMARY KEY (`N_EMP_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Insurance_Info` (
  `N_INS_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Insurance_Type` VARCHAR(50) NULL,
  `N_Insurance_IDF` DECIMAL(18,0) NULL,
  `VC_Policy_Num` VARCHAR(50) NULL,
  `VC_Group_Name` VARCHAR(50) NULL,
  `VC_Group_Num` VARCHAR(50) NULL,
  `VC_Insurance_Plan_Type` VARCHAR(50) NULL,
  `VC_Plan_Num` VARCHAR(50) NULL,
  `SDT_Effective_Date` DATETIME(3) NULL,
  `SDT_Termination_Date` DATETIME(3) NULL,
  `VC_Capitated` VARCHAR(50) NULL,
  `VC_PCP_During_Hours` VARCHAR(50) NULL,
  `VC_PCP_After_Hours` VARCHAR(50) NULL,
  `VC_Specialist` VARCHAR(50) NULL,
  `VC_Rx_Copay` VARCHAR(50) NULL,
  `VC_InNetwork` VARCHAR(50) NULL,
  `VC_OutNetwork` VARCHAR(50) NULL,
  `VC_InNetwork_Annual_Deductible` VARCHAR(50) NULL,
  `VC_OutNetwork_Annual_Deductible` VARCHAR(50) NULL,
  `VC_Precert_Required` VARCHAR(50) NULL,
  `VC_Referral_Required` VARCHAR(50) NULL,
  `VC_PCP_Required` VARCHAR(50) NULL,
  `VC_COB_Required` VARCHAR(50) NULL,
  `N_Preventive_visits_allowed` DECIMAL(18,0) NULL,
  `VC_Preventive_visits_Type` VARCHAR(50) NULL,
  `VC_Insurance_Plan_Type_Name` VARCHAR(200) NULL,
  `VC_Sub_Chart_Number` VARCHAR(100) NULL,
  `VC_ID_Card_Num` VARCHAR(50) NULL,
  `N_Dependant_IDF` DECIMAL(18,0) NULL,
  `SDT_Modified_ON` DATETIME(3) NOT NULL,
  `VC_PatientName` VARCHAR(100) NULL,
  `VC_DependantRelationship` VARCHAR(50) NULL,
  `B_Is_Deleted` BIT NOT NULL,
  `VisitCoPay` DECIMAL(18,2) NULL,
  `N_Case_Num` BIGINT NULL,
  `B_InActive` BIT NOT NULL,
  `SDT_Migration_Date` DATETIME(3) NULL,
  `VC_Description` VARCHAR(50) NULL,
  `VC_ModifiedBy_Id` VARCHAR(20) NULL,
  `N_PCP_Copay` DECIMAL(18,0) NULL,
  `N_Specialist_Copay` DECIMAL(18,0) NULL,
  `N_Total_Deductible` DECIMAL(18,0) NULL,
  `N_Remaining_Deductible` DECIMAL(18,0) NULL,
  `N_CoInsurance_Perc` DECIMAL(18,0) NULL,
  `VC_PCPName` VARCHAR(100) NULL,
  `SDT_EligibilityCheckDate` DATETIME(3) NULL,
  PRIMARY KEY (`N_INS_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Other_Provider_Info` (
  `N_PRO_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(10) NULL,
  `VC_Suffix_Name` VARCHAR(50) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(10) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Service_Type` LONGTEXT NULL,
  `VC_Speciality_Type` LONGTEXT NULL,
  `VC_Relationship` VARCHAR(100) NULL,
  PRIMARY KEY (`N_PRO_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_PCP_Info` (
  `N_PCP_ID` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(10) NULL,
  `VC_Suffix_Name` VARCHAR(50) NULL,
  `VC_Gender` VARCHAR(20) NULL,
  `SDT_DOB` DATETIME(3) NULL,
  `VC_SSNumber` VARCHAR(50) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_Country` VARCHAR(30) NULL,
  `VC_PO_Box` VARCHAR(10) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email` VARCHAR(100) NULL,
  PRIMARY KEY (`N_PCP_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Transactions` (
  `TransactionID` DECIMAL(18,0) NOT NULL,
  `PatientID` DECIMAL(18,0) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `Case_Number` DECIMAL(18,0) NULL,
  `Entry_Number` DECIMAL(18,0) NOT NULL,
  `Claim_Number` DECIMAL(18,0) NULL,
  `Date_From` DATETIME(3) NULL,
  `Date_To` DATETIME(3) NULL,
  `Document_Number` VARCHAR(10) NULL,
  `Description` VARCHAR(50) NULL,
  `Attending_Provider` DECIMAL(18,0) NULL,
  `Procedure_Code` VARCHAR(10) NULL,
  `Transaction_Type` VARCHAR(5) NULL,
  `Insurance_Category` VARCHAR(5) NULL,
  `Modifier_1` VARCHAR(10) NULL,
  `Modifier_2` VARCHAR(10) NULL,
  `Modifier_3` VARCHAR(10) NULL,
  `Modifier_4` VARCHAR(10) NULL,
  `Place_of_Service` VARCHAR(10) NULL,
  `Type_of_Service` VARCHAR(10) NULL,
  `Visit_Number` DECIMAL(18,2) NULL,
  `Visit_Total_in_Series` DECIMAL(18,2) NULL,
  `Visit_Series_ID` VARCHAR(5) NULL,
  `Units` DECIMAL(18,2) NULL,
  `Minutes` DECIMAL(18,2) NULL,
  `Amount` DECIMAL(18,2) NULL,
  `Price_Indicator` VARCHAR(10) NULL,
  `Diagnosis_1` BIT NULL,
  `Diagnosis_2` BIT NULL,
  `Diagnosis_3` BIT NULL,
  `Diagnosis_4` BIT NULL,
  `Claim_Item_Rejected` BIT NULL,
  `Accept_Assignment_1` BIT NULL,
  `Accept_Assignment_2` BIT NULL,
  `Accept_Assignment_3` BIT NULL,
  `Date_Created` DATETIME(3) NULL,
  `Date_of_First_Statement` DATETIME(3) NULL,
  `Date_of_Second_Statement` DATETIME(3) NULL,
  `Date_of_Last_Statement` DATETIME(3) NULL,
  `Billed_to_Insured_1` BIT NULL,
  `Billed_to_Insured_2` BIT NULL,
  `Billed_to_Insured_3` BIT NULL,
  `Guarantor_Paid` BIT NULL,
  `Insurance_1_Paid` BIT NULL,
  `Insurance_2_Paid` BIT NULL,
  `Insurance_3_Paid` BIT NULL,
  `Guarantor_Amount_Paid` DECIMAL(18,2) NULL,
  `Insurance_1_Amount_Paid` DECIMAL(18,2) NULL,
  `Insurance_2_Amount_Paid` DECIMAL(18,2) NULL,
  `Insurance_3_Amount_Paid` DECIMAL(18,2) NULL,
  `Guarantor_Responsible` BIT NULL,
  `Insurance_1_Responsible` BIT NULL,
  `Insurance_2_Responsible` BIT NULL,
  `Insurance_3_Responsible` BIT NULL,
  `Who_Paid` VARCHAR(10) NULL,
  `Documentation_Type` VARCHAR(10) NULL,
  `Documentation` LONGTEXT NULL,
  `Attorney_Paid` BIT NULL,
  `Attorney_Amount_Paid` DECIMAL(18,2) NULL,
  `Attorney_Responsible` BIT NULL,
  `Adjustment_Amount` DECIMAL(18,2) NULL,
  `User_Code` VARCHAR(10) NULL,
  `Allowed_Amount` DECIMAL(18,2) NULL,
  `Diagnosis_Code_1` VARCHAR(10) NULL,
  `Diagnosis_Code_2` VARCHAR(10) NULL,
  `Diagnosis_Code_3` VARCHAR(10) NULL,
  `Diagnosis_Code_4` VARCHAR(10) NULL,
  `CC_Entry_Number` INT NULL,
  `Tooth_Number` VARCHAR(10) NULL,
  `Tooth_Surface` VARCHAR(10) NULL,
  `Mouth_Quadrant` VARCHAR(20) NULL,
  `Deposit_ID` INT NULL,
  `Check_Number` VARCHAR(20) NULL,
  `Unapplied_Amount` DECIMAL(18,2) NULL,
  `Date_Modified` DATETIME(3) NULL,
  `Facility` VARCHAR(10) NULL,
  `Procedure_Description` VARCHAR(100) NULL,
  `Diagnosis_1_Description` VARCHAR(100) NULL,
  `Diagnosis_2_Description` VARCHAR(100) NULL,
  `Diagnosis_3_Description` VARCHAR(100) NULL,
  `Diagnosis_4_Description` VARCHAR(100) NULL,
  `Statement_Number` INT NULL,
  `Claim_Rejection_Code` VARCHAR(10) NULL,
  `Copay_Status_Code` VARCHAR(10) NULL,
  `Quantity_Qualifier` VARCHAR(10) NULL,
  `Quantity` INT NULL,
  `Copayment_Required` BIT NULL,
  `Copayment_Paid` BIT NULL,
  `Copayment_Expected_Amount` DECIMAL(22,4) NULL,
  `Copayment_Amount_Paid` DECIMAL(22,4) NULL,
  `Primary_RunID` VARCHAR(50) NULL,
  `Secondary_RunID` VARCHAR(50) NULL,
  `Tertiary_RunID` VARCHAR(50) NULL,
  `Principal_Procedure` BIT NULL,
  `Diagnosis_Code5` VARCHAR(10) NULL,
  `Diagnosis_Code6` VARCHAR(10) NULL,
  `Diagnosis_Code7` VARCHAR(10) NULL,
  `Diagnosis_Code8` VARCHAR(10) NULL,
  `Diagnosis_5` BIT NULL,
  `Diagnosis_6` BIT NULL,
  `Diagnosis_7` BIT NULL,
  `Diagnosis_8` BIT NULL,
  `UB04_Box49` VARCHAR(2) NULL,
  `Diagnosis_5_Description` VARCHAR(40) NULL,
  `Diagnosis_6_Description` VARCHAR(40) NULL,
  `Diagnosis_7_Description` VARCHAR(40) NULL,
  `Diagnosis_8_Description` VARCHAR(40) NULL,
  `Diagnosis_Code1_POA` VARCHAR(1) NULL,
  `Diagnosis_Code2_POA` VARCHAR(1) NULL,
  `Diagnosis_Code3_POA` VARCHAR(1) NULL,
  `Diagnosis_Code4_POA` VARCHAR(1) NULL,
  `Diagnosis_Code5_POA` VARCHAR(1) NULL,
  `Diagnosis_Code6_POA` VARCHAR(1) NULL,
  `Diagnosis_Code7_POA` VARCHAR(1) NULL,
  `Diagnosis_Code8_POA` VARCHAR(1) NULL,
  `Primary_UB_Not_Covered` BIT NULL,
  `Secondary_UB_Not_Covered` BIT NULL,
  `Tertiary_UB_Not_Covered` BIT NULL,
  `Revenue_Code` VARCHAR(10) NULL,
  `NDCCode` VARCHAR(50) NULL,
  `NDCUnitPrice` DECIMAL(22,4) NULL,
  `NDCUnitCount` DOUBLE NULL,
  `NDCUnitMeasurement` VARCHAR(5) NULL,
  `NDCPrescriptionNumber` VARCHAR(30) NULL,
  `Diagnosis_Code9` VARCHAR(10) NULL,
  `Diagnosis_Code10` VARCHAR(10) NULL,
  `Diagnosis_Code11` VARCHAR(10) NULL,
  `Diagnosis_Code12` VARCHAR(10) NULL,
  `Diagnosis_9` BIT NULL,
  `Diagnosis_10` BIT NULL,
  `Diagnosis_11` BIT NULL,
  `Diagnosis_12` BIT NULL,
  `Diagnosis_9_Description` VARCHAR(40) NULL,
  `Diagnosis_10_Description` VARCHAR(40) NULL,
  `Diagnosis_11_Description` VARCHAR(40) NULL,
  `Diagnosis_12_Description` VARCHAR(40) NULL,
  `Diagnosis_Code9_POA` VARCHAR(10) NULL,
  `Diagnosis_Code10_POA` VARCHAR(10) NULL,
  `Diagnosis_Code11_POA` VARCHAR(10) NULL,
  `Diagnosis_Code12_POA` VARCHAR(10) NULL,
  `Purch_Svc_Amt` DECIMAL(22,4) NULL,
  `NDCRefIDQualifier` VARCHAR(2) NULL,
  `Immunization_Batch_Number` VARCHAR(50) NULL,
  `MigrationDate` DATETIME(3) NULL,
  `PaidByPatient` DECIMAL(18,2) NOT NULL,
  `PaymentDate` DATETIME(3) NULL,
  `ProviderCode` VARCHAR(10) NULL,
  PRIMARY KEY (`TransactionID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Account` (
  `N_PatientAccount_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_ID` DECIMAL(18,0) NULL,
  `N_Patient_ID` DECIMAL(18,0) NULL,
  `N_Appointment_ID` DECIMAL(18,0) NULL,
  `N_Amount` DECIMAL(19,4) NULL,
  `SDT_TransDate` DATETIME(3) NULL,
  `VC_Trans_By` VARCHAR(50) NULL,
  `VC_Trans_Type` VARCHAR(10) NULL,
  `VC_Payment_Type` VARCHAR(10) NULL,
  PRIMARY KEY (`N_PatientAccount_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_migration_Tertiary_type` (
  `N_Patient_ID` DECIMAL(18,0) NULL,
  `ins_type` VARCHAR(255) NULL,
  `case_num` VARCHAR(50) NULL,
  `ins_name` VARCHAR(100) NULL,
  `ins_id` DECIMAL(18,2) NULL,
  `policy_num` VARCHAR(50) NULL,
  `group_num` VARCHAR(50) NULL,
  `capitated` VARCHAR(50) NULL,
  `effective_date` VARCHAR(50) NULL,
  `termination_date` VARCHAR(50) NULL,
  `pcpoffice` VARCHAR(50) NULL,
  `sub_char` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_migration_primary_type` (
  `N_Patient_ID` DECIMAL(18,0) NULL,
  `ins_type` VARCHAR(255) NULL,
  `case_num` VARCHAR(50) NULL,
  `ins_name` VARCHAR(100) NULL,
  `ins_id` DECIMAL(18,0) NULL,
  `policy_num` VARCHAR(50) NULL,
  `group_num` VARCHAR(50) NULL,
  `capitated` VARCHAR(50) NULL,
  `effective_date` VARCHAR(50) NULL,
  `termination_date` VARCHAR(50) NULL,
  `pcpoffice` VARCHAR(50) NULL,
  `sub_char` VARCHAR(50) NULL
);

-- The last identity value given per table, and the next one: a new row's (id NULL or 0), or an
-- explicit id, which moves the numbering past it.
CREATE TABLE IF NOT EXISTS mssql_identity (t VARCHAR(64) PRIMARY KEY, n DECIMAL(18,0) NOT NULL) ENGINE=Aria;
DELIMITER //
CREATE OR REPLACE FUNCTION mssql_next_identity(tbl VARCHAR(64), id DECIMAL(18,0)) RETURNS DECIMAL(18,0)
BEGIN
  INSERT INTO mssql_identity VALUES (tbl, LAST_INSERT_ID(IFNULL(NULLIF(id, 0), 1)))
    ON DUPLICATE KEY UPDATE n = LAST_INSERT_ID(IF(IFNULL(id, 0) = 0, n + 1, GREATEST(n, id)));
  RETURN IF(IFNULL(id, 0) = 0, LAST_INSERT_ID(), id);
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Hospital_Master_identity` BEFORE INSERT ON `tbl_Hospital_Master` FOR EACH ROW
  SET NEW.`N_HS_ID` = mssql_next_identity('tbl_Hospital_Master', NEW.`N_HS_ID`), @scope_identity = NEW.`N_HS_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Subscriber_Info_identity` BEFORE INSERT ON `tbl_Patient_Subscriber_Info` FOR EACH ROW
  SET NEW.`N_SUB_ID` = mssql_next_identity('tbl_Patient_Subscriber_Info', NEW.`N_SUB_ID`), @scope_identity = NEW.`N_SUB_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ClaimDetail_ErrorLog_identity` BEFORE INSERT ON `tbl_Emdeon_ClaimDetail_ErrorLog` FOR EACH ROW
  SET NEW.`N_Id` = mssql_next_identity('tbl_Emdeon_ClaimDetail_ErrorLog', NEW.`N_Id`), @scope_identity = NEW.`N_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_ClaimService_Transactions_identity` BEFORE INSERT ON `tbl_Emdeon_ERA_ClaimService_Transactions` FOR EACH ROW
  SET NEW.`N_Trn_Id` = mssql_next_identity('tbl_Emdeon_ERA_ClaimService_Transactions', NEW.`N_Trn_Id`), @scope_identity = NEW.`N_Trn_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_ClaimServices_identity` BEFORE INSERT ON `tbl_Emdeon_ERA_ClaimServices` FOR EACH ROW
  SET NEW.`N_Service_Id` = mssql_next_identity('tbl_Emdeon_ERA_ClaimServices', NEW.`N_Service_Id`), @scope_identity = NEW.`N_Service_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_ClaimService_HC_Remarks_identity` BEFORE INSERT ON `tbl_Emdeon_ERA_ClaimService_HC_Remarks` FOR EACH ROW
  SET NEW.`N_ID` = mssql_next_identity('tbl_Emdeon_ERA_ClaimService_HC_Remarks', NEW.`N_ID`), @scope_identity = NEW.`N_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_271_EB_identity` BEFORE INSERT ON `tbl_271_EB` FOR EACH ROW
  SET NEW.`N_ID` = mssql_next_identity('tbl_271_EB', NEW.`N_ID`), @scope_identity = NEW.`N_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_837_Claims_identity` BEFORE INSERT ON `tbl_Emdeon_837_Claims` FOR EACH ROW
  SET NEW.`N_837Cl_Id` = mssql_next_identity('tbl_Emdeon_837_Claims', NEW.`N_837Cl_Id`), @scope_identity = NEW.`N_837Cl_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_GetFiles_identity` BEFORE INSERT ON `tbl_Emdeon_GetFiles` FOR EACH ROW
  SET NEW.`N_Response_Id` = mssql_next_identity('tbl_Emdeon_GetFiles', NEW.`N_Response_Id`), @scope_identity = NEW.`N_Response_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_Segregated_Responses_identity` BEFORE INSERT ON `tbl_Emdeon_Segregated_Responses` FOR EACH ROW
  SET NEW.`N_Seg_Id` = mssql_next_identity('tbl_Emdeon_Segregated_Responses', NEW.`N_Seg_Id`), @scope_identity = NEW.`N_Seg_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_User_Master_identity` BEFORE INSERT ON `tbl_User_Master` FOR EACH ROW
  SET NEW.`N_ID` = mssql_next_identity('tbl_User_Master', NEW.`N_ID`), @scope_identity = NEW.`N_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Appointments_Patient_Insurance_Info_identity` BEFORE INSERT ON `tbl_Appointments_Patient_Insurance_Info` FOR EACH ROW
  SET NEW.`N_API_ID` = mssql_next_identity('tbl_Appointments_Patient_Insurance_Info', NEW.`N_API_ID`), @scope_identity = NEW.`N_API_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Session_Master_identity` BEFORE INSERT ON `tbl_Session_Master` FOR EACH ROW
  SET NEW.`N_ID` = mssql_next_identity('tbl_Session_Master', NEW.`N_ID`), @scope_identity = NEW.`N_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Specialty_Type_identity` BEFORE INSERT ON `tbl_Specialty_Type` FOR EACH ROW
  SET NEW.`N_Sp_ID` = mssql_next_identity('tbl_Specialty_Type', NEW.`N_Sp_ID`), @scope_identity = NEW.`N_Sp_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_ProviderAdjustment_identity` BEFORE INSERT ON `tbl_ProviderAdjustment` FOR EACH ROW
  SET NEW.`N_PID` = mssql_next_identity('tbl_ProviderAdjustment', NEW.`N_PID`), @scope_identity = NEW.`N_PID`//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Alternate_Location_identity` BEFORE INSERT ON `tbl_In_Client_Alternate_Location` FOR EACH ROW
  SET NEW.`N_ALOC_ID` = mssql_next_identity('tbl_In_Client_Alternate_Location', NEW.`N_ALOC_ID`), @scope_identity = NEW.`N_ALOC_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Alternate_Location_identity` BEFORE INSERT ON `tbl_Patient_Alternate_Location` FOR EACH ROW
  SET NEW.`N_ALOC_ID` = mssql_next_identity('tbl_Patient_Alternate_Location', NEW.`N_ALOC_ID`), @scope_identity = NEW.`N_ALOC_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Appointment_identity` BEFORE INSERT ON `tbl_Patient_Appointment` FOR EACH ROW
  SET NEW.`N_Patient_App_ID` = mssql_next_identity('tbl_Patient_Appointment', NEW.`N_Patient_App_ID`), @scope_identity = NEW.`N_Patient_App_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Guarantor_Details_identity` BEFORE INSERT ON `tbl_Patient_Guarantor_Details` FOR EACH ROW
  SET NEW.`N_GU_ID` = mssql_next_identity('tbl_Patient_Guarantor_Details', NEW.`N_GU_ID`), @scope_identity = NEW.`N_GU_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Image_Attachments_identity` BEFORE INSERT ON `tbl_Patient_Image_Attachments` FOR EACH ROW
  SET NEW.`N_Img_ID` = mssql_next_identity('tbl_Patient_Image_Attachments', NEW.`N_Img_ID`), @scope_identity = NEW.`N_Img_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_Contacts_identity` BEFORE INSERT ON `tbl_Insurance_Contacts` FOR EACH ROW
  SET NEW.`N_Insurance_Contact_ID` = mssql_next_identity('tbl_Insurance_Contacts', NEW.`N_Insurance_Contact_ID`), @scope_identity = NEW.`N_Insurance_Contact_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_EDI_identity` BEFORE INSERT ON `tbl_Insurance_EDI` FOR EACH ROW
  SET NEW.`N_Insurance_EDI_ID` = mssql_next_identity('tbl_Insurance_EDI', NEW.`N_Insurance_EDI_ID`), @scope_identity = NEW.`N_Insurance_EDI_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_Locations_identity` BEFORE INSERT ON `tbl_Insurance_Locations` FOR EACH ROW
  SET NEW.`N_Insurance_Location_ID` = mssql_next_identity('tbl_Insurance_Locations', NEW.`N_Insurance_Location_ID`), @scope_identity = NEW.`N_Insurance_Location_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_Realtime_Options_identity` BEFORE INSERT ON `tbl_Insurance_Realtime_Options` FOR EACH ROW
  SET NEW.`N_insurance_Realtime_ID` = mssql_next_identity('tbl_Insurance_Realtime_Options', NEW.`N_insurance_Realtime_ID`), @scope_identity = NEW.`N_insurance_Realtime_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_Type_Code_identity` BEFORE INSERT ON `tbl_Insurance_Type_Code` FOR EACH ROW
  SET NEW.`N_Ins_Type_ID` = mssql_next_identity('tbl_Insurance_Type_Code', NEW.`N_Ins_Type_ID`), @scope_identity = NEW.`N_Ins_Type_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_271_identity` BEFORE INSERT ON `tbl_271` FOR EACH ROW
  SET NEW.`N_ID` = mssql_next_identity('tbl_271', NEW.`N_ID`), @scope_identity = NEW.`N_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_migration_identity` BEFORE INSERT ON `tbl_migration` FOR EACH ROW
  SET NEW.`id` = mssql_next_identity('tbl_migration', NEW.`id`), @scope_identity = NEW.`id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_identity` BEFORE INSERT ON `tbl_Migration_Copy` FOR EACH ROW
  SET NEW.`id` = mssql_next_identity('tbl_Migration_Copy', NEW.`id`), @scope_identity = NEW.`id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_P_identity` BEFORE INSERT ON `tbl_Migration_Copy_P` FOR EACH ROW
  SET NEW.`id` = mssql_next_identity('tbl_Migration_Copy_P', NEW.`id`), @scope_identity = NEW.`id`//
CREATE TRIGGER IF NOT EXISTS `tbl_EB_Master_identity` BEFORE INSERT ON `tbl_EB_Master` FOR EACH ROW
  SET NEW.`N_EB_ID` = mssql_next_identity('tbl_EB_Master', NEW.`N_EB_ID`), @scope_identity = NEW.`N_EB_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_271_Temp_identity` BEFORE INSERT ON `tbl_271_Temp` FOR EACH ROW
  SET NEW.`N_ID` = mssql_next_identity('tbl_271_Temp', NEW.`N_ID`), @scope_identity = NEW.`N_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_837_Response_Mapping_identity` BEFORE INSERT ON `tbl_837_Response_Mapping` FOR EACH ROW
  SET NEW.`N_Id` = mssql_next_identity('tbl_837_Response_Mapping', NEW.`N_Id`), @scope_identity = NEW.`N_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_AAA_Code_identity` BEFORE INSERT ON `tbl_AAA_Code` FOR EACH ROW
  SET NEW.`N_AAA_ID` = mssql_next_identity('tbl_AAA_Code', NEW.`N_AAA_ID`), @scope_identity = NEW.`N_AAA_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Audit_Trail_identity` BEFORE INSERT ON `tbl_Audit_Trail` FOR EACH ROW
  SET NEW.`N_Audit_ID` = mssql_next_identity('tbl_Audit_Trail', NEW.`N_Audit_ID`), @scope_identity = NEW.`N_Audit_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Claims_identity` BEFORE INSERT ON `tbl_Claims` FOR EACH ROW
  SET NEW.`ClaimID` = mssql_next_identity('tbl_Claims', NEW.`ClaimID`), @scope_identity = NEW.`ClaimID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERAs_identity` BEFORE INSERT ON `tbl_Emdeon_ERAs` FOR EACH ROW
  SET NEW.`N_ERA_Id` = mssql_next_identity('tbl_Emdeon_ERAs', NEW.`N_ERA_Id`), @scope_identity = NEW.`N_ERA_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_Claims_identity` BEFORE INSERT ON `tbl_Emdeon_ERA_Claims` FOR EACH ROW
  SET NEW.`N_ERAClaim_Id` = mssql_next_identity('tbl_Emdeon_ERA_Claims', NEW.`N_ERAClaim_Id`), @scope_identity = NEW.`N_ERAClaim_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_identity` BEFORE INSERT ON `tbl_In_Client` FOR EACH ROW
  SET NEW.`N_Client_ID` = mssql_next_identity('tbl_In_Client', NEW.`N_Client_ID`), @scope_identity = NEW.`N_Client_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Insurance_Matrix_identity` BEFORE INSERT ON `tbl_In_Client_Insurance_Matrix` FOR EACH ROW
  SET NEW.`N_IM_ID` = mssql_next_identity('tbl_In_Client_Insurance_Matrix', NEW.`N_IM_ID`), @scope_identity = NEW.`N_IM_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Provider_identity` BEFORE INSERT ON `tbl_In_Client_Provider` FOR EACH ROW
  SET NEW.`N_PRO_ID` = mssql_next_identity('tbl_In_Client_Provider', NEW.`N_PRO_ID`), @scope_identity = NEW.`N_PRO_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_ProviderInsurance_identity` BEFORE INSERT ON `tbl_In_Client_ProviderInsurance` FOR EACH ROW
  SET NEW.`N_Id` = mssql_next_identity('tbl_In_Client_ProviderInsurance', NEW.`N_Id`), @scope_identity = NEW.`N_Id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Industry_Codes_identity` BEFORE INSERT ON `tbl_Industry_Codes` FOR EACH ROW
  SET NEW.`N_Ind_ID` = mssql_next_identity('tbl_Industry_Codes', NEW.`N_Ind_ID`), @scope_identity = NEW.`N_Ind_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_identity` BEFORE INSERT ON `tbl_Insurance` FOR EACH ROW
  SET NEW.`N_Insurance_ID` = mssql_next_identity('tbl_Insurance', NEW.`N_Insurance_ID`), @scope_identity = NEW.`N_Insurance_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Location_identity` BEFORE INSERT ON `tbl_Location` FOR EACH ROW
  SET NEW.`N_ID` = mssql_next_identity('tbl_Location', NEW.`N_ID`), @scope_identity = NEW.`N_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Medi_Phy_identity` BEFORE INSERT ON `tbl_Medi_Phy` FOR EACH ROW
  SET NEW.`MedisoftPhyID` = mssql_next_identity('tbl_Medi_Phy', NEW.`MedisoftPhyID`), @scope_identity = NEW.`MedisoftPhyID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_P_Relation_Case_Num_identity` BEFORE INSERT ON `tbl_Migration_Copy_P_Relation_Case_Num` FOR EACH ROW
  SET NEW.`id` = mssql_next_identity('tbl_Migration_Copy_P_Relation_Case_Num', NEW.`id`), @scope_identity = NEW.`id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_T_identity` BEFORE INSERT ON `tbl_Migration_Copy_T` FOR EACH ROW
  SET NEW.`id` = mssql_next_identity('tbl_Migration_Copy_T', NEW.`id`), @scope_identity = NEW.`id`//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Summary_identity` BEFORE INSERT ON `tbl_Migration_Summary` FOR EACH ROW
  SET NEW.`ID` = mssql_next_identity('tbl_Migration_Summary', NEW.`ID`), @scope_identity = NEW.`ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_identity` BEFORE INSERT ON `tbl_Patient` FOR EACH ROW
  SET NEW.`N_Patient_ID` = mssql_next_identity('tbl_Patient', NEW.`N_Patient_ID`), @scope_identity = NEW.`N_Patient_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Doc_Attachments_identity` BEFORE INSERT ON `tbl_Patient_Doc_Attachments` FOR EACH ROW
  SET NEW.`N_Doc_ID` = mssql_next_identity('tbl_Patient_Doc_Attachments', NEW.`N_Doc_ID`), @scope_identity = NEW.`N_Doc_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Emergency_Contact_Person_identity` BEFORE INSERT ON `tbl_Patient_Emergency_Contact_Person` FOR EACH ROW
  SET NEW.`N_EMG_ID` = mssql_next_identity('tbl_Patient_Emergency_Contact_Person', NEW.`N_EMG_ID`), @scope_identity = NEW.`N_EMG_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Employer_Details_identity` BEFORE INSERT ON `tbl_Patient_Employer_Details` FOR EACH ROW
  SET NEW.`N_EMP_ID` = mssql_next_identity('tbl_Patient_Employer_Details', NEW.`N_EMP_ID`), @scope_identity = NEW.`N_EMP_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Insurance_Info_identity` BEFORE INSERT ON `tbl_Patient_Insurance_Info` FOR EACH ROW
  SET NEW.`N_INS_ID` = mssql_next_identity('tbl_Patient_Insurance_Info', NEW.`N_INS_ID`), @scope_identity = NEW.`N_INS_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Other_Provider_Info_identity` BEFORE INSERT ON `tbl_Patient_Other_Provider_Info` FOR EACH ROW
  SET NEW.`N_PRO_ID` = mssql_next_identity('tbl_Patient_Other_Provider_Info', NEW.`N_PRO_ID`), @scope_identity = NEW.`N_PRO_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_PCP_Info_identity` BEFORE INSERT ON `tbl_Patient_PCP_Info` FOR EACH ROW
  SET NEW.`N_PCP_ID` = mssql_next_identity('tbl_Patient_PCP_Info', NEW.`N_PCP_ID`), @scope_identity = NEW.`N_PCP_ID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Transactions_identity` BEFORE INSERT ON `tbl_Transactions` FOR EACH ROW
  SET NEW.`TransactionID` = mssql_next_identity('tbl_Transactions', NEW.`TransactionID`), @scope_identity = NEW.`TransactionID`//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Account_identity` BEFORE INSERT ON `tbl_Patient_Account` FOR EACH ROW
  SET NEW.`N_PatientAccount_ID` = mssql_next_identity('tbl_Patient_Account', NEW.`N_PatientAccount_ID`), @scope_identity = NEW.`N_PatientAccount_ID`//
-- Columns the code maps as smalldatetime hold what SQL Server keeps: the minute, rounded.
CREATE TRIGGER IF NOT EXISTS `tbl_271_smalldatetime` BEFORE INSERT ON `tbl_271` FOR EACH ROW
  SET NEW.`SDT_CreatedBy_Date` = dbo.mssql_smalldatetime(NEW.`SDT_CreatedBy_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_271_smalldatetime_update` BEFORE UPDATE ON `tbl_271` FOR EACH ROW
  SET NEW.`SDT_CreatedBy_Date` = dbo.mssql_smalldatetime(NEW.`SDT_CreatedBy_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Audit_Trail_smalldatetime` BEFORE INSERT ON `tbl_Audit_Trail` FOR EACH ROW
  SET NEW.`SDT_Audit_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Audit_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Audit_Trail_smalldatetime_update` BEFORE UPDATE ON `tbl_Audit_Trail` FOR EACH ROW
  SET NEW.`SDT_Audit_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Audit_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Claims_smalldatetime` BEFORE INSERT ON `tbl_Claims` FOR EACH ROW
  SET NEW.`Hospitalization_Date_From` = dbo.mssql_smalldatetime(NEW.`Hospitalization_Date_From`), NEW.`Hospitalization_Date_To` = dbo.mssql_smalldatetime(NEW.`Hospitalization_Date_To`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Claims_smalldatetime_update` BEFORE UPDATE ON `tbl_Claims` FOR EACH ROW
  SET NEW.`Hospitalization_Date_From` = dbo.mssql_smalldatetime(NEW.`Hospitalization_Date_From`), NEW.`Hospitalization_Date_To` = dbo.mssql_smalldatetime(NEW.`Hospitalization_Date_To`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_837_Claims_smalldatetime` BEFORE INSERT ON `tbl_Emdeon_837_Claims` FOR EACH ROW
  SET NEW.`SDT_Submission_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Submission_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_837_Claims_smalldatetime_update` BEFORE UPDATE ON `tbl_Emdeon_837_Claims` FOR EACH ROW
  SET NEW.`SDT_Submission_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Submission_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_837_Claims_details_smalldatetime` BEFORE INSERT ON `tbl_Emdeon_837_Claims_details` FOR EACH ROW
  SET NEW.`DateOfService` = dbo.mssql_smalldatetime(NEW.`DateOfService`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_837_Claims_details_smalldatetime_update` BEFORE UPDATE ON `tbl_Emdeon_837_Claims_details` FOR EACH ROW
  SET NEW.`DateOfService` = dbo.mssql_smalldatetime(NEW.`DateOfService`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_Claims_smalldatetime` BEFORE INSERT ON `tbl_Emdeon_ERA_Claims` FOR EACH ROW
  SET NEW.`Received_Date` = dbo.mssql_smalldatetime(NEW.`Received_Date`), NEW.`Statement_FromDate` = dbo.mssql_smalldatetime(NEW.`Statement_FromDate`), NEW.`Statement_ToDate` = dbo.mssql_smalldatetime(NEW.`Statement_ToDate`), NEW.`SDT_Posted_On` = dbo.mssql_smalldatetime(NEW.`SDT_Posted_On`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_Claims_smalldatetime_update` BEFORE UPDATE ON `tbl_Emdeon_ERA_Claims` FOR EACH ROW
  SET NEW.`Received_Date` = dbo.mssql_smalldatetime(NEW.`Received_Date`), NEW.`Statement_FromDate` = dbo.mssql_smalldatetime(NEW.`Statement_FromDate`), NEW.`Statement_ToDate` = dbo.mssql_smalldatetime(NEW.`Statement_ToDate`), NEW.`SDT_Posted_On` = dbo.mssql_smalldatetime(NEW.`SDT_Posted_On`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERAs_smalldatetime` BEFORE INSERT ON `tbl_Emdeon_ERAs` FOR EACH ROW
  SET NEW.`Payment_Effective_Date` = dbo.mssql_smalldatetime(NEW.`Payment_Effective_Date`), NEW.`Production_Date` = dbo.mssql_smalldatetime(NEW.`Production_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERAs_smalldatetime_update` BEFORE UPDATE ON `tbl_Emdeon_ERAs` FOR EACH ROW
  SET NEW.`Payment_Effective_Date` = dbo.mssql_smalldatetime(NEW.`Payment_Effective_Date`), NEW.`Production_Date` = dbo.mssql_smalldatetime(NEW.`Production_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_GetFiles_smalldatetime` BEFORE INSERT ON `tbl_Emdeon_GetFiles` FOR EACH ROW
  SET NEW.`SDT_Received_On` = dbo.mssql_smalldatetime(NEW.`SDT_Received_On`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_GetFiles_smalldatetime_update` BEFORE UPDATE ON `tbl_Emdeon_GetFiles` FOR EACH ROW
  SET NEW.`SDT_Received_On` = dbo.mssql_smalldatetime(NEW.`SDT_Received_On`)//
CREATE TRIGGER IF NOT EXISTS `tbl_HH_Appointments_smalldatetime` BEFORE INSERT ON `tbl_HH_Appointments` FOR EACH ROW
  SET NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_HH_Appointments_smalldatetime_update` BEFORE UPDATE ON `tbl_HH_Appointments` FOR EACH ROW
  SET NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_smalldatetime` BEFORE INSERT ON `tbl_In_Client` FOR EACH ROW
  SET NEW.`SD_Created_ON` = dbo.mssql_smalldatetime(NEW.`SD_Created_ON`), NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`), NEW.`SDT_Register_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Register_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_smalldatetime_update` BEFORE UPDATE ON `tbl_In_Client` FOR EACH ROW
  SET NEW.`SD_Created_ON` = dbo.mssql_smalldatetime(NEW.`SD_Created_ON`), NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`), NEW.`SDT_Register_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Register_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Insurance_Matrix_smalldatetime` BEFORE INSERT ON `tbl_In_Client_Insurance_Matrix` FOR EACH ROW
  SET NEW.`SDT_Participation_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Participation_Date`), NEW.`SDT_Termination_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Termination_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Insurance_Matrix_smalldatetime_update` BEFORE UPDATE ON `tbl_In_Client_Insurance_Matrix` FOR EACH ROW
  SET NEW.`SDT_Participation_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Participation_Date`), NEW.`SDT_Termination_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Termination_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Provider_smalldatetime` BEFORE INSERT ON `tbl_In_Client_Provider` FOR EACH ROW
  SET NEW.`SDT_Effective_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Effective_Date`), NEW.`SDT_Termination_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Termination_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Provider_smalldatetime_update` BEFORE UPDATE ON `tbl_In_Client_Provider` FOR EACH ROW
  SET NEW.`SDT_Effective_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Effective_Date`), NEW.`SDT_Termination_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Termination_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_smalldatetime` BEFORE INSERT ON `tbl_Insurance` FOR EACH ROW
  SET NEW.`SDT_Insurance_Created_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Insurance_Created_ON`), NEW.`SDT_Insurance_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Insurance_Modified_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_smalldatetime_update` BEFORE UPDATE ON `tbl_Insurance` FOR EACH ROW
  SET NEW.`SDT_Insurance_Created_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Insurance_Created_ON`), NEW.`SDT_Insurance_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Insurance_Modified_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_smalldatetime` BEFORE INSERT ON `tbl_Patient` FOR EACH ROW
  SET NEW.`SDT_DOB` = dbo.mssql_smalldatetime(NEW.`SDT_DOB`), NEW.`SD_Created_ON` = dbo.mssql_smalldatetime(NEW.`SD_Created_ON`), NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`), NEW.`SDT_Signature_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Signature_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient` FOR EACH ROW
  SET NEW.`SDT_DOB` = dbo.mssql_smalldatetime(NEW.`SDT_DOB`), NEW.`SD_Created_ON` = dbo.mssql_smalldatetime(NEW.`SD_Created_ON`), NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`), NEW.`SDT_Signature_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Signature_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Account_smalldatetime` BEFORE INSERT ON `tbl_Patient_Account` FOR EACH ROW
  SET NEW.`SDT_TransDate` = dbo.mssql_smalldatetime(NEW.`SDT_TransDate`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Account_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_Account` FOR EACH ROW
  SET NEW.`SDT_TransDate` = dbo.mssql_smalldatetime(NEW.`SDT_TransDate`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Appointment_smalldatetime` BEFORE INSERT ON `tbl_Patient_Appointment` FOR EACH ROW
  SET NEW.`SDT_Patient_App_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Patient_App_Date`), NEW.`SDT_Patient_App_Created_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Patient_App_Created_Date`), NEW.`SDT_Initial_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Initial_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Appointment_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_Appointment` FOR EACH ROW
  SET NEW.`SDT_Patient_App_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Patient_App_Date`), NEW.`SDT_Patient_App_Created_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Patient_App_Created_Date`), NEW.`SDT_Initial_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Initial_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Doc_Attachments_smalldatetime` BEFORE INSERT ON `tbl_Patient_Doc_Attachments` FOR EACH ROW
  SET NEW.`SDT_Attachment_Creation_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Attachment_Creation_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Doc_Attachments_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_Doc_Attachments` FOR EACH ROW
  SET NEW.`SDT_Attachment_Creation_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Attachment_Creation_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Employer_Details_smalldatetime` BEFORE INSERT ON `tbl_Patient_Employer_Details` FOR EACH ROW
  SET NEW.`SDT_Retirement_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Retirement_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Employer_Details_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_Employer_Details` FOR EACH ROW
  SET NEW.`SDT_Retirement_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Retirement_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Guarantor_Details_smalldatetime` BEFORE INSERT ON `tbl_Patient_Guarantor_Details` FOR EACH ROW
  SET NEW.`SDT_DOB` = dbo.mssql_smalldatetime(NEW.`SDT_DOB`), NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Guarantor_Details_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_Guarantor_Details` FOR EACH ROW
  SET NEW.`SDT_DOB` = dbo.mssql_smalldatetime(NEW.`SDT_DOB`), NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Image_Attachments_smalldatetime` BEFORE INSERT ON `tbl_Patient_Image_Attachments` FOR EACH ROW
  SET NEW.`SDT_Attachment_Creation_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Attachment_Creation_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Image_Attachments_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_Image_Attachments` FOR EACH ROW
  SET NEW.`SDT_Attachment_Creation_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Attachment_Creation_Date`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Insurance_Info_smalldatetime` BEFORE INSERT ON `tbl_Patient_Insurance_Info` FOR EACH ROW
  SET NEW.`SDT_Effective_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Effective_Date`), NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Insurance_Info_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_Insurance_Info` FOR EACH ROW
  SET NEW.`SDT_Effective_Date` = dbo.mssql_smalldatetime(NEW.`SDT_Effective_Date`), NEW.`SDT_Modified_ON` = dbo.mssql_smalldatetime(NEW.`SDT_Modified_ON`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_PCP_Info_smalldatetime` BEFORE INSERT ON `tbl_Patient_PCP_Info` FOR EACH ROW
  SET NEW.`SDT_DOB` = dbo.mssql_smalldatetime(NEW.`SDT_DOB`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_PCP_Info_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_PCP_Info` FOR EACH ROW
  SET NEW.`SDT_DOB` = dbo.mssql_smalldatetime(NEW.`SDT_DOB`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Subscriber_Info_smalldatetime` BEFORE INSERT ON `tbl_Patient_Subscriber_Info` FOR EACH ROW
  SET NEW.`SDT_DOB` = dbo.mssql_smalldatetime(NEW.`SDT_DOB`)//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Subscriber_Info_smalldatetime_update` BEFORE UPDATE ON `tbl_Patient_Subscriber_Info` FOR EACH ROW
  SET NEW.`SDT_DOB` = dbo.mssql_smalldatetime(NEW.`SDT_DOB`)//
CREATE TRIGGER IF NOT EXISTS `tbl_User_Master_smalldatetime` BEFORE INSERT ON `tbl_User_Master` FOR EACH ROW
  SET NEW.`SDT_Login` = dbo.mssql_smalldatetime(NEW.`SDT_Login`)//
CREATE TRIGGER IF NOT EXISTS `tbl_User_Master_smalldatetime_update` BEFORE UPDATE ON `tbl_User_Master` FOR EACH ROW
  SET NEW.`SDT_Login` = dbo.mssql_smalldatetime(NEW.`SDT_Login`)//
DELIMITER ;
