-- Tables the code maps (columns and types from the LINQ entity attributes in 006_ERAReaderDAL).
-- IDENTITY columns: MariaDB allows AUTO_INCREMENT on integers only, and these are DECIMAL(18,0),
-- so a BEFORE INSERT trigger numbers them and leaves the new id in @scope_identity, which the
-- SQL Server stand-in reads for SCOPE_IDENTITY().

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

CREATE TABLE IF NOT EXISTS `tbl_ICD` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Code` VARCHAR(50) NULL,
  `VC_Desc` LONGTEXT NULL,
  `VC_Full_Desc` LONGTEXT NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_ClassificationSetupSubItems` (
  `ID` DECIMAL(18,0) NOT NULL,
  `HealingClassificationID` DECIMAL(18,0) NOT NULL,
  `ClassificationSetupID` DECIMAL(18,0) NOT NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Contact_Info` (
  `N_CON_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Salutation` VARCHAR(20) NULL,
  `VC_First_Name` VARCHAR(35) NULL,
  `VC_Last_Name` VARCHAR(35) NULL,
  `VC_Title` VARCHAR(50) NULL,
  `VC_Designation` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email_ID` VARCHAR(100) NULL,
  `VC_Contact_Type` VARCHAR(50) NULL,
  `VC_Note` LONGTEXT NULL,
  PRIMARY KEY (`N_CON_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Healing_Hour` (
  `N_HH_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Work_Days` VARCHAR(50) NULL,
  `VC_Lump_Days` VARCHAR(50) NULL,
  `VC_Lump_Dates` VARCHAR(200) NULL,
  `VC_Work_Start` VARCHAR(100) NULL,
  `VC_Work_End` VARCHAR(100) NULL,
  `VC_Work_Break_Start` VARCHAR(100) NULL,
  `VC_Work_Break_End` VARCHAR(100) NULL,
  `VC_Holidays_List` LONGTEXT NULL,
  `VC_App_Allowed_Break_Time` VARCHAR(10) NULL,
  `VC_Mul_App_Allowed_Same_Time` VARCHAR(10) NULL,
  `VC_App_Slots_Ass` VARCHAR(10) NULL,
  `VC_App_Allowed_After_Office` VARCHAR(10) NULL,
  `VC_App_Allowed_Holidays` VARCHAR(10) NULL,
  `VC_Slot_Duration` VARCHAR(50) NULL,
  `ProviderID` DECIMAL(18,0) NULL,
  `VC_Email_Notification` VARCHAR(10) NULL,
  `AllDay` BIT NOT NULL,
  `Location` DECIMAL(18,0) NULL,
  PRIMARY KEY (`N_HH_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Hospital` (
  `N_CH_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `N_HS_IDF` DECIMAL(18,0) NULL,
  PRIMARY KEY (`N_CH_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Statement` (
  `N_Patient_Statement` DECIMAL(18,0) NOT NULL,
  `N_Patient_IDF` DECIMAL(18,0) NULL,
  `VC_Patient_log_Num` VARCHAR(50) NULL,
  `VC_Patient_Insurance_Name` VARCHAR(50) NULL,
  `SDT_Date_Of_Service` DATETIME(3) NULL,
  `N_Reason_IDF` DECIMAL(18,0) NULL,
  `N_Amount_Original` DECIMAL(18,2) NULL,
  `N_Amount_Additional` DECIMAL(18,2) NULL,
  `N_Amount_Received` DECIMAL(18,2) NULL,
  `N_Amount_Adjusted` DECIMAL(18,2) NULL,
  `N_Amount_Outstanding` DECIMAL(18,2) NULL,
  `SDT_Statement_Date` DATETIME(3) NULL,
  `SDT_Mail_Date_1` DATETIME(3) NULL,
  `SDT_Mail_Date_2` DATETIME(3) NULL,
  `SDT_Mail_Date_3` DATETIME(3) NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_Patient_Statement`)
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

CREATE TABLE IF NOT EXISTS `tbl_Remittance_Advice_Remark_Codes` (
  `N_Id` DECIMAL(18,0) NOT NULL,
  `Code` VARCHAR(10) NULL,
  `Description` LONGTEXT NULL,
  `B_Is_Deleted` BIT NULL,
  `B_Is_Active` BIT NULL,
  PRIMARY KEY (`N_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Adjustment_Reason_Codes` (
  `N_Id` DECIMAL(18,0) NOT NULL,
  `Code` VARCHAR(10) NULL,
  `Description` LONGTEXT NULL,
  `B_Is_Deleted` BIT NULL,
  `B_Is_Active` BIT NULL,
  PRIMARY KEY (`N_Id`)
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

CREATE TABLE IF NOT EXISTS `tbl_271_Info_Rec_NM1` (
  `NM1_01` VARCHAR(50) NULL,
  `NM1_02` VARCHAR(50) NULL,
  `NM1_03` VARCHAR(50) NULL,
  `NM1_04` VARCHAR(50) NULL,
  `NM1_05` VARCHAR(50) NULL,
  `NM1_06` VARCHAR(50) NULL,
  `NM1_07` VARCHAR(50) NULL,
  `NM1_08` VARCHAR(50) NULL,
  `NM1_09` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Info_Source_NM1` (
  `NM1_01` VARCHAR(50) NULL,
  `NM1_02` VARCHAR(50) NULL,
  `NM1_03` VARCHAR(50) NULL,
  `NM1_04` VARCHAR(50) NULL,
  `NM1_05` VARCHAR(50) NULL,
  `NM1_06` VARCHAR(50) NULL,
  `NM1_07` VARCHAR(50) NULL,
  `NM1_08` VARCHAR(50) NULL,
  `NM1_09` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_AAA` (
  `AAA_01` VARCHAR(50) NULL,
  `AAA_02` VARCHAR(50) NULL,
  `AAA_03` VARCHAR(50) NULL,
  `AAA_04` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_DMG` (
  `DMG_01` VARCHAR(50) NULL,
  `DMG_02` VARCHAR(50) NULL,
  `DMG_03` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_DTP` (
  `DTP_01` VARCHAR(50) NULL,
  `DTP_02` VARCHAR(50) NULL,
  `DTP_03` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_INS` (
  `INS_01` VARCHAR(50) NULL,
  `INS_02` VARCHAR(50) NULL,
  `INS_03` VARCHAR(50) NULL,
  `INS_04` VARCHAR(50) NULL,
  `INS_05` VARCHAR(50) NULL,
  `INS_06` VARCHAR(50) NULL,
  `INS_07` VARCHAR(50) NULL,
  `INS_08` VARCHAR(50) NULL,
  `INS_09` VARCHAR(50) NULL,
  `INS_10` VARCHAR(50) NULL,
  `INS_11` VARCHAR(50) NULL,
  `INS_12` VARCHAR(50) NULL,
  `INS_13` VARCHAR(50) NULL,
  `INS_14` VARCHAR(50) NULL,
  `INS_15` VARCHAR(50) NULL,
  `INS_16` VARCHAR(50) NULL,
  `INS_17` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_N3` (
  `N3_01` VARCHAR(50) NULL,
  `N3_02` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_N4` (
  `N4_01` VARCHAR(50) NULL,
  `N4_02` VARCHAR(50) NULL,
  `N4_03` VARCHAR(50) NULL,
  `N4_04` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_NM1` (
  `NM1_01` VARCHAR(50) NULL,
  `NM1_02` VARCHAR(50) NULL,
  `NM1_03` VARCHAR(50) NULL,
  `NM1_04` VARCHAR(50) NULL,
  `NM1_05` VARCHAR(50) NULL,
  `NM1_06` VARCHAR(50) NULL,
  `NM1_07` VARCHAR(50) NULL,
  `NM1_08` VARCHAR(50) NULL,
  `NM1_09` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_Company_Master` (
  `N_Company_ID` DECIMAL(18,0) NOT NULL,
  `N_Company_Random_ID` DECIMAL(18,0) NOT NULL,
  `VC_Company_Name` VARCHAR(50) NOT NULL,
  `VC_Company_Address1` VARCHAR(50) NULL,
  `VC_Company_Address2` VARCHAR(50) NULL,
  `VC_Company_City` VARCHAR(50) NULL,
  `VC_Company_Country` VARCHAR(50) NULL,
  `VC_Company_State` VARCHAR(50) NULL,
  `VC_Company_Zip_Code` VARCHAR(15) NULL,
  `VC_Company_Logo` LONGBLOB NULL,
  `VC_Primary_Contact_Salutation` VARCHAR(10) NULL,
  `VC_Primary_Contact_First_Name` VARCHAR(50) NULL,
  `VC_Primary_Contact_Initial` VARCHAR(10) NULL,
  `VC_Primary_Contact_Last_Name` VARCHAR(50) NULL,
  `VC_Primary_Contact_Nick_Name` VARCHAR(30) NULL,
  `VC_Primary_Contact_Phone_Num` VARCHAR(35) NULL,
  `VC_Primary_Contact_Cell_Num` VARCHAR(35) NULL,
  `VC_Primary_Contact_Email_ID` VARCHAR(75) NULL,
  `VC_Primary_Contact_Role` VARCHAR(50) NULL,
  `VC_Secondary_Contact_Salutation` VARCHAR(10) NULL,
  `VC_Secondary_Contact_First_Name` VARCHAR(50) NULL,
  `VC_Secondary_Contact_Initial` VARCHAR(10) NULL,
  `VC_Secondary_Contact_Last_Name` VARCHAR(50) NULL,
  `VC_Secondary_Contact_Nick_Name` VARCHAR(30) NULL,
  `VC_Secondary_Contact_Phone_Num` VARCHAR(35) NULL,
  `VC_Secondary_Contact_Cell_Num` VARCHAR(35) NULL,
  `VC_Secondary_Contact_Email_ID` VARCHAR(75) NULL,
  `VC_Secondary_Contact_Role` VARCHAR(50) NULL,
  `N_Company_Level` TINYINT UNSIGNED NULL,
  `B_Company_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_Company_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Country` (
  `N_Country_ID` DECIMAL(18,0) NOT NULL,
  `VC_Country_Name` VARCHAR(100) NOT NULL,
  PRIMARY KEY (`N_Country_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Country_State` (
  `N_State_ID` DECIMAL(18,0) NOT NULL,
  `N_Country_IDF` DECIMAL(18,0) NULL,
  `VC_State_Name` VARCHAR(100) NULL,
  PRIMARY KEY (`N_State_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Country_Evrerex` (
  `N_Country_ID` DECIMAL(18,0) NOT NULL,
  `VC_Country_Name` VARCHAR(100) NOT NULL,
  PRIMARY KEY (`N_Country_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_CPT` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Code` VARCHAR(50) NULL,
  `VC_Desc` LONGTEXT NULL,
  `VC_Full_Desc` LONGTEXT NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Healing_Classification` (
  `N_He_ID` DECIMAL(18,0) NOT NULL,
  `VC_He_Sp` VARCHAR(100) NULL,
  `VC_He_Name` VARCHAR(100) NULL,
  PRIMARY KEY (`N_He_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_HH_Appointment_AttendingStaff` (
  `ID` DECIMAL(18,0) NOT NULL,
  `AppointmentID` DECIMAL(18,0) NOT NULL,
  `AttendeesStaffID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_HH_Appointment_Instances` (
  `AppointmentInstanceID` DECIMAL(18,0) NOT NULL,
  `AppointmentID` DECIMAL(18,0) NOT NULL,
  `StartDateTime` DATETIME(3) NOT NULL,
  `EndDateTime` DATETIME(3) NOT NULL,
  `InsertTimestamp` DATETIME(3) NULL,
  `UpdateTimestamp` DATETIME(3) NULL,
  PRIMARY KEY (`AppointmentInstanceID`)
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

CREATE TABLE IF NOT EXISTS `TBL_USA_ZIPCODE_CITY` (
  `Zip_Code` DECIMAL(18,0) NULL,
  `state` VARCHAR(100) NULL,
  `City` VARCHAR(200) NULL,
  `State_Full_Name` VARCHAR(200) NULL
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

CREATE TABLE IF NOT EXISTS `tbl_User_preference` (
  `N_IDF` DECIMAL(18,0) NULL,
  `VC_Field_Value` VARCHAR(200) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_User_Privilege` (
  `N_IDF` DECIMAL(18,0) NULL,
  `TI_Module_IDF` DECIMAL(18,0) NULL,
  `B_Allow_Create` BIT NULL,
  `B_Allow_Edit` BIT NULL,
  `B_Allow_Delete` BIT NULL,
  `B_Allow_View` BIT NULL
);

CREATE TABLE IF NOT EXISTS `tbl_CPT_Amount` (
  `N_ID` INT NOT NULL,
  `CPT_Code` INT NOT NULL,
  `CPT_Amount` DECIMAL(18,0) NOT NULL,
  `M1` INT NULL,
  `M2` INT NULL,
  `M3` INT NULL,
  `M4` INT NULL,
  `Location_Id` INT NOT NULL,
  `Provider_Id` INT NOT NULL,
  `B_Is_Deleted` BIT NOT NULL,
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

CREATE TABLE IF NOT EXISTS `tbl_EB_CPT_Master` (
  `N_Id` DECIMAL(18,0) NOT NULL,
  `VC_CPT_Code` VARCHAR(20) NOT NULL,
  `VC_Description` VARCHAR(200) NOT NULL,
  `N_ClientId` DECIMAL(18,0) NOT NULL,
  `B_InActive` BIT NOT NULL,
  `B_Is_Deleted` BIT NOT NULL,
  `SDT_CreatedOn` DATETIME(3) NULL,
  `SDT_ModifiedOn` DATETIME(3) NULL,
  `VC_Createdby` VARCHAR(20) NULL,
  `VC_ModifiedBy` VARCHAR(20) NULL,
  PRIMARY KEY (`N_Id`)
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

CREATE TABLE IF NOT EXISTS `tbl_SubWorkOrder` (
  `SubWorkOrderID` DECIMAL(18,0) NOT NULL,
  `WorkOrderID` DECIMAL(18,0) NULL,
  `DateOfService` DATETIME(3) NULL,
  `ClaimsEntered` INT NOT NULL,
  `EnteredBy` DECIMAL(18,0) NULL,
  `EnteredOn` DATETIME(3) NULL,
  `ErrorCount` INT NOT NULL,
  `AuditCount` INT NOT NULL,
  `AuditedBy` DECIMAL(18,0) NULL,
  `AuditDate` DATETIME(3) NULL,
  `AuditErrorCount` INT NOT NULL,
  `AuditErrorHold` INT NOT NULL,
  `EDITransmitted` INT NOT NULL,
  `EDITransmissionDate` DATETIME(3) NULL,
  `EDITransmittedBy` DECIMAL(18,0) NULL,
  `EDISessionNumber` VARCHAR(50) NULL,
  `PaperTransmitted` INT NOT NULL,
  `PaperTransmissionDate` DATETIME(3) NULL,
  `PaperTransmittedBy` DECIMAL(18,0) NULL,
  `PaperSessionNumber` VARCHAR(50) NULL,
  `Created_On` DATETIME(3) NULL,
  `Modified_On` DATETIME(3) NULL,
  `Created_By` DECIMAL(18,0) NULL,
  `Modified_By` DECIMAL(18,0) NULL,
  `IsClaimCompleted` BIT NULL,
  `IsAuditCompleted` BIT NULL,
  `IsTransmissionCompleted` BIT NULL,
  PRIMARY KEY (`SubWorkOrderID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_Pro_Liability_Ins_Carrier` (
  `N_PLI_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Carrier_Name` VARCHAR(50) NULL,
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
  `VC_Policy_Num` VARCHAR(50) NULL,
  `SDT_Orig_Eff_Date` DATETIME(3) NULL,
  `SDT_Curr_Eff_Date` DATETIME(3) NULL,
  `SDT_Curr_Exp_Date` DATETIME(3) NULL,
  `N_Amt_Cov_Occ` DECIMAL(18,2) NULL,
  `N_Amt_Cov_Agg` DECIMAL(18,2) NULL,
  `VC_Ind_Cov` VARCHAR(10) NULL,
  PRIMARY KEY (`N_PLI_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_Provider` (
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
  PRIMARY KEY (`N_PRO_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_Remit_Address` (
  `N_RA_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Re_Client_Name` VARCHAR(50) NULL,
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
  `SDT_Start_Date` DATETIME(3) NULL,
  `SDT_End_Date` DATETIME(3) NULL,
  PRIMARY KEY (`N_RA_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_ClaimReceiverLog` (
  `ClaimReceiverLogID` DECIMAL(18,0) NOT NULL,
  `SubWorkOrderID` DECIMAL(18,0) NULL,
  `PatientID` DECIMAL(18,0) NULL,
  `SigninSheet` BIT NULL,
  `Package` BIT NULL,
  `Created_On` DATETIME(3) NULL,
  `Modified_On` DATETIME(3) NULL,
  `Created_By` DECIMAL(18,0) NULL,
  `Modified_By` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ClaimReceiverLogID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client` (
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
  PRIMARY KEY (`N_Client_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Provider_Queryresponse` (
  `I_ID` INT NOT NULL,
  `N_PQIDF` INT NULL,
  `T_Comment` LONGTEXT NULL,
  `AXUserID` VARCHAR(50) NULL,
  `TimeStamp` DATETIME(3) NULL,
  PRIMARY KEY (`I_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Provider_Query` (
  `ID` INT NOT NULL,
  `Comment` LONGTEXT NULL,
  `TimeStamp` DATETIME(3) NULL,
  `AXUserID` VARCHAR(50) NULL,
  `AXClientID` VARCHAR(50) NULL,
  `Is_Answered` BIT NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Transactions_Comment_Response` (
  `I_ID` DECIMAL(18,0) NOT NULL,
  `NCommentIDF` DECIMAL(18,0) NULL,
  `Comment` LONGTEXT NULL,
  `Created_By` VARCHAR(50) NULL,
  `Date_Created` DATETIME(3) NULL,
  `Is_Response` TINYINT UNSIGNED NULL,
  PRIMARY KEY (`I_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_ReferringProvider` (
  `ID` DECIMAL(18,0) NOT NULL,
  `LastName` VARCHAR(250) NULL,
  `FirstName` VARCHAR(250) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `VC_NPI` LONGTEXT NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Remit_Address` (
  `N_RA_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Re_Client_Name` VARCHAR(50) NULL,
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
  `SDT_Start_Date` DATETIME(3) NULL,
  `SDT_End_Date` DATETIME(3) NULL,
  PRIMARY KEY (`N_RA_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Resource` (
  `ID` DECIMAL(18,0) NOT NULL,
  `Name` VARCHAR(250) NOT NULL,
  `ClientID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Staff` (
  `ID` DECIMAL(18,0) NOT NULL,
  `FirstName` VARCHAR(250) NULL,
  `LastName` VARCHAR(250) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Race` (
  `ID` DECIMAL(18,0) NOT NULL,
  `Name` VARCHAR(50) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `CanDelete` BIT NOT NULL,
  `ISShortList` BIT NOT NULL,
  `HealthFusion_ID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Reason_Codes` (
  `N_Reason_ID` DECIMAL(18,0) NOT NULL,
  `VC_Reason_Code` VARCHAR(10) NULL,
  `VC_Reason_Description` VARCHAR(100) NULL,
  `B_Reason_Deleted` BIT NULL,
  PRIMARY KEY (`N_Reason_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Resources_Link` (
  `ID` INT NOT NULL,
  `Text` VARCHAR(250) NULL,
  `Url` LONGTEXT NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Saved_Search` (
  `N_Saved_Search_ID` DECIMAL(18,0) NOT NULL,
  `VC_User_Login_IDF` VARCHAR(20) NOT NULL,
  `TI_Module_IDF` TINYINT UNSIGNED NOT NULL,
  `SDT_Saved_Search_Creation_Date` DATETIME(3) NOT NULL,
  `VC_Saved_Search_Name` VARCHAR(100) NOT NULL,
  `B_Saved_Search_Is_Public` BIT NOT NULL,
  `VC_Saved_Search_Desc` VARCHAR(250) NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  PRIMARY KEY (`N_Saved_Search_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Saved_Search_Criteria` (
  `N_Saved_Search_IDF` DECIMAL(18,0) NOT NULL,
  `VC_Saved_Search_Criteria_Field_Text` VARCHAR(50) NOT NULL,
  `VC_Saved_Search_Criteria_Field_Value` VARCHAR(50) NOT NULL,
  `VC_Saved_Search_Criteria_List_Text` LONGTEXT NULL,
  `VC_Saved_Search_Criteria_Operator` VARCHAR(50) NOT NULL,
  `VC_Saved_Search_Criteria_First_Value` LONGTEXT NULL,
  `VC_Saved_Search_Criteria_Second_Value` VARCHAR(50) NULL,
  `VC_Saved_Search_Criteria_Query` LONGTEXT NULL,
  `TI_Saved_Search_Criteria_Sequence` TINYINT UNSIGNED NOT NULL
);

CREATE TABLE IF NOT EXISTS `tbl_ProviderAdjustment` (
  `N_PID` DECIMAL(18,0) NOT NULL,
  `N_ERAIDF` DECIMAL(18,0) NULL,
  `VC_ProviderNPI` VARCHAR(30) NULL,
  `VC_ProviderID` DECIMAL(18,0) NULL,
  `SDT_FiscalPeriod` DATETIME(3) NULL,
  `VC_AdjustmentReasonCode1` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier1` VARCHAR(50) NULL,
  `Monetary_Amount1` DECIMAL(18,2) NULL,
  `VC_AdjustmentReasonCode2` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier2` VARCHAR(50) NULL,
  `Monetary_Amount2` DECIMAL(18,2) NULL,
  `VC_AdjustmentReasonCode3` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier3` VARCHAR(50) NULL,
  `Monetary_Amount3` DECIMAL(18,2) NULL,
  `VC_AdjustmentReasonCode4` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier4` VARCHAR(50) NULL,
  `Monetary_Amount4` DECIMAL(18,2) NULL,
  `VC_AdjustmentReasonCode5` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier5` VARCHAR(50) NULL,
  `Monetary_Amount5` DECIMAL(18,2) NULL,
  `VC_AdjustmentReasonCode6` VARCHAR(10) NULL,
  `VC_ProviderAdjustmenIdentifier6` VARCHAR(50) NULL,
  `Monetary_Amount6` DECIMAL(18,2) NULL,
  PRIMARY KEY (`N_PID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_User` (
  `N_CU_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_First_Name` VARCHAR(35) NULL,
  `VC_Last_Name` VARCHAR(35) NULL,
  `VC_User_ID` VARCHAR(20) NULL,
  `VC_User_Password` VARCHAR(100) NULL,
  `VC_User_Level` VARCHAR(10) NULL,
  `VC_Designation` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email_ID` VARCHAR(100) NULL,
  `VC_Role` VARCHAR(50) NULL,
  `VC_Comment` LONGTEXT NULL,
  PRIMARY KEY (`N_CU_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Comment` (
  `ID` INT NOT NULL,
  `Title` VARCHAR(150) NULL,
  `Comment` LONGTEXT NULL,
  `TimeStamp` DATETIME(3) NULL,
  `AXUserID` VARCHAR(50) NULL,
  `AXIP` VARCHAR(50) NULL,
  `BugStatus` BIT NULL,
  `AXClientID` VARCHAR(50) NULL,
  `AdminComment` LONGTEXT NULL,
  `VC_Module` VARCHAR(255) NULL,
  PRIMARY KEY (`ID`)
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

CREATE TABLE IF NOT EXISTS `tbl_In_Client_ClassificationSetup` (
  `ID` DECIMAL(18,0) NOT NULL,
  `ClientID` DECIMAL(18,0) NOT NULL,
  `ProviderID` DECIMAL(18,0) NOT NULL,
  `LocationID` DECIMAL(18,0) NOT NULL,
  `StartDate` DATETIME(3) NULL,
  `StartTime` DATETIME(3) NULL,
  `EndDate` DATETIME(3) NULL,
  `EndTime` DATETIME(3) NULL,
  `DaysOfWeek` INT NULL,
  `Color` VARCHAR(50) NOT NULL,
  `LastUpdatedAt` DATETIME(3) NOT NULL,
  `LastUpdatedBy` DECIMAL(18,0) NOT NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tempProc` (
  `TransactionID` DECIMAL(18,0) NOT NULL,
  `PaidByPatient` DECIMAL(18,2) NOT NULL,
  `N_Patient_ID` DECIMAL(18,0) NULL,
  `Procedure_Code` VARCHAR(10) NULL,
  `DateOfService` DATETIME(3) NULL,
  `VC_Chart_Number` VARCHAR(100) NULL,
  `Amount` DECIMAL(18,2) NULL,
  `Adjustment_Amount` DECIMAL(18,2) NULL,
  `Balance` DECIMAL(24,2) NULL,
  `Guarantor_Amount_Paid` DECIMAL(18,2) NULL,
  `Insurance_1_Amount_Paid` DECIMAL(18,2) NULL,
  `Insurance_2_Amount_Paid` DECIMAL(18,2) NULL,
  `Insurance_3_Amount_Paid` DECIMAL(18,2) NULL,
  `Insurance_1_Responsible` BIT NULL,
  `Insurance_2_Responsible` BIT NULL,
  `Insurance_3_Responsible` BIT NULL,
  `Documentation` LONGTEXT NULL,
  `Entry_Number` DECIMAL(18,0) NOT NULL,
  `Case_Number` DECIMAL(18,0) NULL,
  `Procedure_Description` VARCHAR(100) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(10) NULL,
  `Address_1` VARCHAR(75) NULL,
  `Address_2` VARCHAR(75) NULL,
  `City` VARCHAR(50) NULL,
  `State` VARCHAR(30) NULL,
  `Zip_Code` VARCHAR(10) NULL,
  `VC_Address_1` VARCHAR(75) NULL,
  `VC_Address_2` VARCHAR(75) NULL,
  `VC_City` VARCHAR(50) NULL,
  `VC_State` VARCHAR(30) NULL,
  `VC_Zip_Code` VARCHAR(10) NULL,
  `SDT_DOB` DATETIME(3) NULL,
  `VC_Description` VARCHAR(50) NULL,
  `VC_Sub_Chart_Number` VARCHAR(100) NULL,
  `Sub_FirstName` VARCHAR(50) NULL,
  `Sub_LastName` VARCHAR(50) NULL,
  `Sub_middleName` VARCHAR(10) NULL,
  `Insurance_1_Name` VARCHAR(200) NULL,
  `Insurance_2_Name` VARCHAR(200) NULL,
  `Insurance_3_Name` VARCHAR(200) NULL,
  `Documentation_Type` VARCHAR(10) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_Modifiers` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Name` VARCHAR(50) NULL,
  `VC_Desc` LONGTEXT NULL,
  `VC_Full_Desc` LONGTEXT NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_InsuranceType` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Name` VARCHAR(50) NULL,
  `VC_Desc` LONGTEXT NULL,
  `VC_Full_Desc` LONGTEXT NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Patient_Visit` (
  `ID` DECIMAL(18,0) NOT NULL,
  `TransactionDate` DATETIME(3) NULL,
  `TransactionType` VARCHAR(10) NULL,
  `TransactionCode` VARCHAR(50) NULL,
  `AssignedLocation` LONGTEXT NULL,
  `RenderingProviderId` DECIMAL(18,0) NULL,
  `PatientID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_PatientHL7Status` (
  `ID` DECIMAL(18,0) NOT NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `PatientID` DECIMAL(18,0) NULL,
  `LastRequestTime` DATETIME(3) NULL,
  `LastModifiedFile` LONGTEXT NULL,
  `ControlMessageId` CHAR(36) NULL,
  `LastSuccessTime` DATETIME(3) NULL,
  `LastModifiedDate` DATETIME(3) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_PatientPaymentDetails` (
  `PaymentDetailID` DECIMAL(18,0) NOT NULL,
  `PatientID` DECIMAL(18,0) NULL,
  `OutstandingAmount` DECIMAL(18,2) NULL,
  `TotalPaidAmount` DECIMAL(18,2) NULL,
  `CashAmount` DECIMAL(18,2) NULL,
  `ChequeAmount` DECIMAL(18,2) NULL,
  `ChequeNumber` VARCHAR(50) NULL,
  `CardAmount` DECIMAL(18,2) NULL,
  `CardTransactionNumber` VARCHAR(50) NULL,
  `Comments` LONGTEXT NULL,
  `PaymentDate` DATETIME(3) NULL,
  `Created_On` DATETIME(3) NULL,
  `Modified_On` DATETIME(3) NULL,
  `Created_By` VARCHAR(50) NULL,
  `Modified_By` VARCHAR(50) NULL,
  `AppointmentID` DECIMAL(18,0) NULL,
  `Waived` DECIMAL(18,2) NULL,
  PRIMARY KEY (`PaymentDetailID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Practice_Type` (
  `N_Pr_ID` DECIMAL(18,0) NOT NULL,
  `VC_Pr_Code` VARCHAR(50) NULL,
  `VC_Pr_Type` VARCHAR(100) NULL,
  PRIMARY KEY (`N_Pr_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Provider_Code` (
  `N_PRO_ID` DECIMAL(18,0) NOT NULL,
  `VC_Code` VARCHAR(50) NULL,
  `VC_Name` VARCHAR(50) NULL,
  PRIMARY KEY (`N_PRO_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Question_Master` (
  `N_QID` DECIMAL(18,0) NOT NULL,
  `VC_Question` VARCHAR(100) NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_QID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Ethnicity` (
  `ID` DECIMAL(18,0) NOT NULL,
  `Name` VARCHAR(50) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `CanDelete` BIT NOT NULL,
  `ISShortList` BIT NOT NULL,
  `HealthFusion_ID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Final_Insurance` (
  `ID` DECIMAL(18,0) NOT NULL,
  `IxtavioCode` VARCHAR(50) NULL,
  `InsName` VARCHAR(200) NULL,
  `Emdeon_ID` VARCHAR(50) NULL,
  `HF_Claim_PayerID` VARCHAR(50) NULL,
  `HF_PayerID` VARCHAR(50) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_FTP_Errors` (
  `ID` DECIMAL(18,0) NOT NULL,
  `FTPFileName` VARCHAR(100) NULL,
  `Error` VARCHAR(100) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `PatientID` DECIMAL(18,0) NULL,
  `Created_On` DATETIME(3) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Gurantor` (
  `N_Gurantor_ID` DECIMAL(18,0) NOT NULL,
  `VC_Gurantor_Last_Name` VARCHAR(35) NULL,
  `VC_Gurantor_First_Name` VARCHAR(35) NULL,
  `VC_Gurantor_Middle_Initial` VARCHAR(5) NULL,
  `VC_Gurantor_Suffix_Name` VARCHAR(5) NULL,
  `VC_Gurantor_Home_Address1` VARCHAR(50) NULL,
  `VC_Gurantor_home_Address2` VARCHAR(50) NULL,
  `VC_Gurantor_Home_City` VARCHAR(35) NULL,
  `VC_Gurantor_Home_State` VARCHAR(35) NULL,
  `VC_Gurantor_Home_Zip_Code` VARCHAR(10) NULL,
  `VC_Gurantor_Home_Country` VARCHAR(30) NULL,
  `VC_Gurantor_Home_Phone` VARCHAR(20) NULL,
  `VC_Gurantor_Work_Phone` VARCHAR(20) NULL,
  `VC_Gurantor_Cell_Phone` VARCHAR(20) NULL,
  `VC_Gurantor_Personal_Email` VARCHAR(100) NULL,
  `VC_Gurantor_Work_Email` VARCHAR(100) NULL,
  `SDT_Gurantor_Birth_Date` DATETIME(3) NULL,
  `VC_Gurantor_Gender` VARCHAR(1) NULL,
  `VC_Gurantor_Maritial_Status` VARCHAR(1) NULL,
  `VC_Gurantor_SSN` VARCHAR(100) NULL,
  PRIMARY KEY (`N_Gurantor_ID`)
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

CREATE TABLE IF NOT EXISTS `MWTRN` (
  `[Chart Number]` CHAR(8) NULL,
  `[Case Number]` INT NULL,
  `[Entry Number]` INT NOT NULL,
  `[Claim Number]` INT NULL,
  `[Date From]` DATE NULL,
  `[Date To]` DATE NULL,
  `[Document Number]` CHAR(10) NULL,
  `Description` CHAR(30) NULL,
  `[Attending Provider]` CHAR(5) NULL,
  `[Procedure Code]` CHAR(10) NULL,
  `[Transaction Type]` CHAR(1) NULL,
  `[Insurance Category]` CHAR(1) NULL,
  `[Modifier 1]` CHAR(2) NULL,
  `[Modifier 2]` CHAR(2) NULL,
  `[Modifier 3]` CHAR(2) NULL,
  `[Modifier 4]` CHAR(2) NULL,
  `[Place of Service]` CHAR(2) NULL,
  `[Type of Service]` CHAR(3) NULL,
  `[Visit Number]` DOUBLE NULL,
  `[Visit Total in Series]` DOUBLE NULL,
  `[Visit Series ID]` CHAR(1) NULL,
  `Units` DOUBLE NULL,
  `Minutes` DOUBLE NULL,
  `Amount` DOUBLE NULL,
  `[Price Indicator]` CHAR(1) NULL,
  `[Diagnosis 1]` BIT NULL,
  `[Diagnosis 2]` BIT NULL,
  `[Diagnosis 3]` BIT NULL,
  `[Diagnosis 4]` BIT NULL,
  `[Claim Item Rejected]` BIT NULL,
  `[Accept Assignment 1]` BIT NULL,
  `[Accept Assignment 2]` BIT NULL,
  `[Accept Assignment 3]` BIT NULL,
  `[Date Created]` DATE NULL,
  `[Date of First Statement]` DATE NULL,
  `[Date of Second Statement]` DATE NULL,
  `[Date of Last Statement]` DATE NULL,
  `[Billed to Insured 1]` BIT NULL,
  `[Billed to Insured 2]` BIT NULL,
  `[Billed to Insured 3]` BIT NULL,
  `[Guarantor Paid]` BIT NULL,
  `[Insurance 1 Paid]` BIT NULL,
  `[Insurance 2 Paid]` BIT NULL,
  `[Insurance 3 Paid]` BIT NULL,
  `[Guarantor Amount Paid]` DOUBLE NULL,
  `[Insurance 1 Amount Paid]` DOUBLE NULL,
  `[Insurance 2 Amount Paid]` DOUBLE NULL,
  `[Insurance 3 Amount Paid]` DOUBLE NULL,
  `[Guarantor Responsible]` BIT NULL,
  `[Insurance 1 Responsible]` BIT NULL,
  `[Insurance 2 Responsible]` BIT NULL,
  `[Insurance 3 Responsible]` BIT NULL,
  `[Who Paid]` CHAR(1) NULL,
  `[Documentation Type]` CHAR(1) NULL,
  `Documentation` LONGTEXT NULL,
  `[Attorney Paid]` BIT NULL,
  `[Attorney Amount Paid]` DOUBLE NULL,
  `[Attorney Responsible]` BIT NULL,
  `[Adjustment Amount]` DOUBLE NULL,
  `[User Code]` CHAR(10) NULL,
  `[Allowed Amount]` DOUBLE NULL,
  `[Diagnosis Code 1]` CHAR(10) NULL,
  `[Diagnosis Code 2]` CHAR(10) NULL,
  `[Diagnosis Code 3]` CHAR(10) NULL,
  `[Diagnosis Code 4]` CHAR(10) NULL,
  `[CC Entry Number]` INT NULL,
  `[Tooth Number]` CHAR(2) NULL,
  `[Tooth Surface]` CHAR(10) NULL,
  `[Mouth Quadrant]` CHAR(12) NULL,
  `[Deposit ID]` INT NULL,
  `[Check Number]` CHAR(15) NULL,
  `[Unapplied Amount]` DOUBLE NULL,
  `[Date Modified]` DATETIME(3) NULL,
  `Facility` CHAR(5) NULL,
  `[Procedure Description]` CHAR(40) NULL,
  `[Diagnosis 1 Description]` CHAR(40) NULL,
  `[Diagnosis 2 Description]` CHAR(40) NULL,
  `[Diagnosis 3 Description]` CHAR(40) NULL,
  `[Diagnosis 4 Description]` CHAR(40) NULL,
  `[Statement Number]` INT NULL,
  `[Claim Rejection Code]` CHAR(6) NULL,
  `Copay_Status_Code` CHAR(1) NULL,
  `Quantity_Qualifier` CHAR(2) NULL,
  `Quantity` INT NULL,
  `Copayment_Required` BIT NULL,
  `Copayment_Paid` BIT NULL,
  `Copayment_Expected_Amount` DECIMAL(22,4) NULL,
  `Copayment_Amount_Paid` DECIMAL(22,4) NULL,
  `Primary_RunID` CHAR(38) NULL,
  `Secondary_RunID` CHAR(38) NULL,
  `Tertiary_RunID` CHAR(38) NULL,
  `Principal_Procedure` BIT NULL,
  `Diagnosis_Code5` CHAR(10) NULL,
  `Diagnosis_Code6` CHAR(10) NULL,
  `Diagnosis_Code7` CHAR(10) NULL,
  `Diagnosis_Code8` CHAR(10) NULL,
  `Diagnosis_5` BIT NULL,
  `Diagnosis_6` BIT NULL,
  `Diagnosis_7` BIT NULL,
  `Diagnosis_8` BIT NULL,
  `UB04_Box49` CHAR(2) NULL,
  `Diagnosis_5_Description` CHAR(40) NULL,
  `Diagnosis_6_Description` CHAR(40) NULL,
  `Diagnosis_7_Description` CHAR(40) NULL,
  `Diagnosis_8_Description` CHAR(40) NULL,
  `Diagnosis_Code1_POA` CHAR(1) NULL,
  `Diagnosis_Code2_POA` CHAR(1) NULL,
  `Diagnosis_Code3_POA` CHAR(1) NULL,
  `Diagnosis_Code4_POA` CHAR(1) NULL,
  `Diagnosis_Code5_POA` CHAR(1) NULL,
  `Diagnosis_Code6_POA` CHAR(1) NULL,
  `Diagnosis_Code7_POA` CHAR(1) NULL,
  `Diagnosis_Code8_POA` CHAR(1) NULL,
  `Primary_UB_Not_Covered` BIT NULL,
  `Secondary_UB_Not_Covered` BIT NULL,
  `Tertiary_UB_Not_Covered` BIT NULL,
  `Revenue_Code` CHAR(10) NULL,
  `NDCCode` CHAR(48) NULL,
  `NDCUnitPrice` DECIMAL(22,4) NULL,
  `NDCUnitCount` DOUBLE NULL,
  `NDCUnitMeasurement` CHAR(2) NULL,
  `NDCPrescriptionNumber` CHAR(30) NULL,
  `Diagnosis_Code9` CHAR(10) NULL,
  `Diagnosis_Code10` CHAR(10) NULL,
  `Diagnosis_Code11` CHAR(10) NULL,
  `Diagnosis_Code12` CHAR(10) NULL,
  `Diagnosis_9` BIT NULL,
  `Diagnosis_10` BIT NULL,
  `Diagnosis_11` BIT NULL,
  `Diagnosis_12` BIT NULL,
  `Diagnosis_9_Description` CHAR(40) NULL,
  `Diagnosis_10_Description` CHAR(40) NULL,
  `Diagnosis_11_Description` CHAR(40) NULL,
  `Diagnosis_12_Description` CHAR(40) NULL,
  `Diagnosis_Code9_POA` CHAR(1) NULL,
  `Diagnosis_Code10_POA` CHAR(1) NULL,
  `Diagnosis_Code11_POA` CHAR(1) NULL,
  `Diagnosis_Code12_POA` CHAR(1) NULL,
  `[Purch Svc Amt]` DECIMAL(22,4) NULL,
  `NDCRefIDQualifier` CHAR(2) NULL,
  `[Immunization Batch Number]` CHAR(50) NULL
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

CREATE TABLE IF NOT EXISTS `tbl_Insurance_OLD_Codes` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_OLD_Code` VARCHAR(50) NULL,
  `VC_New_Code` VARCHAR(50) NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  PRIMARY KEY (`N_ID`)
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

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_AAA` (
  `AAA_01` VARCHAR(50) NULL,
  `AAA_02` VARCHAR(50) NULL,
  `AAA_03` VARCHAR(50) NULL,
  `AAA_04` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_DMG` (
  `DMG_01` VARCHAR(50) NULL,
  `DMG_02` VARCHAR(50) NULL,
  `DMG_03` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_DTP` (
  `DTP_01` VARCHAR(50) NULL,
  `DTP_02` VARCHAR(50) NULL,
  `DTP_03` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_INS` (
  `INS_01` VARCHAR(50) NULL,
  `INS_02` VARCHAR(50) NULL,
  `INS_03` VARCHAR(50) NULL,
  `INS_04` VARCHAR(50) NULL,
  `INS_05` VARCHAR(50) NULL,
  `INS_06` VARCHAR(50) NULL,
  `INS_07` VARCHAR(50) NULL,
  `INS_08` VARCHAR(50) NULL,
  `INS_09` VARCHAR(50) NULL,
  `INS_10` VARCHAR(50) NULL,
  `INS_11` VARCHAR(50) NULL,
  `INS_12` VARCHAR(50) NULL,
  `INS_13` VARCHAR(50) NULL,
  `INS_14` VARCHAR(50) NULL,
  `INS_15` VARCHAR(50) NULL,
  `INS_16` VARCHAR(50) NULL,
  `INS_17` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_N3` (
  `N3_01` VARCHAR(50) NULL,
  `N3_02` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_N4` (
  `N4_01` VARCHAR(50) NULL,
  `N4_02` VARCHAR(50) NULL,
  `N4_03` VARCHAR(50) NULL,
  `N4_04` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_NM1` (
  `NM1_01` VARCHAR(50) NULL,
  `NM1_02` VARCHAR(50) NULL,
  `NM1_03` VARCHAR(50) NULL,
  `NM1_04` VARCHAR(50) NULL,
  `NM1_05` VARCHAR(50) NULL,
  `NM1_06` VARCHAR(50) NULL,
  `NM1_07` VARCHAR(50) NULL,
  `NM1_08` VARCHAR(50) NULL,
  `NM1_09` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_PER` (
  `PER_01` VARCHAR(50) NULL,
  `PER_02` VARCHAR(50) NULL,
  `PER_03` VARCHAR(50) NULL,
  `PER_04` VARCHAR(50) NULL,
  `PER_05` VARCHAR(50) NULL,
  `PER_06` VARCHAR(50) NULL,
  `PER_07` VARCHAR(50) NULL,
  `PER_08` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_REF` (
  `REF_01` VARCHAR(50) NULL,
  `REF_02` VARCHAR(50) NULL,
  `REF_03` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Dependent_TRN` (
  `TRN_01` VARCHAR(50) NULL,
  `TRN_02` VARCHAR(50) NULL,
  `TRN_03` VARCHAR(50) NULL,
  `TRN_04` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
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

CREATE TABLE IF NOT EXISTS `tbl_CSRLog` (
  `CSRLogID` DECIMAL(18,0) NOT NULL,
  `SubWorkOrderID` DECIMAL(18,0) NULL,
  `PatientID` DECIMAL(18,0) NULL,
  `PageNo` INT NULL,
  `Status` INT NULL,
  `FaxDate` DATETIME(3) NULL,
  `ReplyDate` DATETIME(3) NULL,
  `Created_On` DATETIME(3) NULL,
  `Modified_On` DATETIME(3) NULL,
  `Created_By` DECIMAL(18,0) NULL,
  `Modified_By` DECIMAL(18,0) NULL,
  PRIMARY KEY (`CSRLogID`)
);

CREATE TABLE IF NOT EXISTS `tbl_CSRLogDetails` (
  `CSRLogDetailID` DECIMAL(18,0) NOT NULL,
  `CSRLogID` DECIMAL(18,0) NULL,
  `Description` LONGTEXT NULL,
  `Remarks` LONGTEXT NULL,
  `ZentetecRemarks` LONGTEXT NULL,
  `Created_On` DATETIME(3) NULL,
  `Modified_On` DATETIME(3) NULL,
  `Created_By` DECIMAL(18,0) NULL,
  `Modified_By` DECIMAL(18,0) NULL,
  PRIMARY KEY (`CSRLogDetailID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Dup_Pat` (
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `SDT_DOB` DATETIME(3) NULL,
  `VC_Gender` VARCHAR(20) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_EB_Master` (
  `N_EB_ID` DECIMAL(18,0) NOT NULL,
  `VC_EB_Code` VARCHAR(50) NULL,
  `VC_EB_Type` VARCHAR(100) NULL,
  PRIMARY KEY (`N_EB_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Employer` (
  `N_Employer_ID` DECIMAL(18,0) NOT NULL,
  `VC_Employer_Name` VARCHAR(200) NULL,
  `VC_Employer_Address1` VARCHAR(50) NULL,
  `VC_Employer_Address2` VARCHAR(50) NULL,
  `VC_Employer_City` VARCHAR(35) NULL,
  `VC_Employer_State` VARCHAR(35) NULL,
  `VC_Employer_Zip_Code` VARCHAR(10) NULL,
  `VC_Employer_Country` VARCHAR(30) NULL,
  `VC_Employer_Phone` VARCHAR(20) NULL,
  PRIMARY KEY (`N_Employer_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_PER` (
  `PER_01` VARCHAR(50) NULL,
  `PER_02` VARCHAR(50) NULL,
  `PER_03` VARCHAR(50) NULL,
  `PER_04` VARCHAR(50) NULL,
  `PER_05` VARCHAR(50) NULL,
  `PER_06` VARCHAR(50) NULL,
  `PER_07` VARCHAR(50) NULL,
  `PER_08` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_REF` (
  `REF_01` VARCHAR(50) NULL,
  `REF_02` VARCHAR(50) NULL,
  `REF_03` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Subscriber_TRN` (
  `TRN_01` VARCHAR(50) NULL,
  `TRN_02` VARCHAR(50) NULL,
  `TRN_03` VARCHAR(50) NULL,
  `TRN_04` VARCHAR(50) NULL,
  `VC_User_ID` VARCHAR(50) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_271_Temp` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_Value` LONGTEXT NULL,
  `VC_User_ID` VARCHAR(200) NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_837_Reports` (
  `VC_Report` VARCHAR(20) NULL,
  `VC_Emdeon_Report_Title` VARCHAR(100) NULL,
  `VC_Report_Name` VARCHAR(100) NULL,
  `VC_Report_Purpose` LONGTEXT NULL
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

CREATE TABLE IF NOT EXISTS `tbl_App_Dup_Pat` (
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `SDT_DOB` DATETIME(3) NULL,
  `VC_Gender` VARCHAR(20) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_App_FTP_Errors` (
  `ID` DECIMAL(18,0) NOT NULL,
  `FTPFileName` VARCHAR(100) NULL,
  `Error` VARCHAR(100) NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `AppointmentID` DECIMAL(18,0) NULL,
  `Created_On` DATETIME(3) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_AppointmentHL7Status` (
  `ID` DECIMAL(18,0) NOT NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `AppointmentID` DECIMAL(18,0) NULL,
  `LastRequestTime` DATETIME(3) NULL,
  `LastModifiedFile` LONGTEXT NULL,
  `ControlMessageId` CHAR(36) NULL,
  `LastSuccessTime` DATETIME(3) NULL,
  `LastAppointmentStatus` INT NULL,
  `LastStartDate` DATETIME(3) NULL,
  `LastProviderID` DECIMAL(18,0) NULL,
  `LastLocationID` DECIMAL(18,0) NULL,
  `IsAppointmentChanged` BIT NULL,
  `PatientID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Appointments_E_Super_Bill` (
  `N_Id` DECIMAL(18,0) NOT NULL,
  `N_Appointment_IdF` DECIMAL(18,0) NOT NULL,
  `N_ClientId` DECIMAL(18,0) NOT NULL,
  `VC_Billing_Notes` LONGTEXT NULL,
  `CPT_Codes` LONGTEXT NOT NULL,
  `ICD_Codes` LONGTEXT NOT NULL,
  `SDT_CreatedOn` DATETIME(3) NULL,
  `SDT_ModifiedOn` DATETIME(3) NULL,
  `VC_Createdby` VARCHAR(20) NULL,
  `VC_ModifiedBy` VARCHAR(20) NULL,
  PRIMARY KEY (`N_Id`)
);

CREATE TABLE IF NOT EXISTS `tbl_Appointments_SuperBill_Main` (
  `N_Id` DECIMAL(18,0) NOT NULL,
  `N_Appointment_IdF` DECIMAL(18,0) NOT NULL,
  `N_ClientId` DECIMAL(18,0) NOT NULL,
  `VC_Billing_Notes` LONGTEXT NULL,
  `SDT_CreatedOn` DATETIME(3) NULL,
  `SDT_ModifiedOn` DATETIME(3) NULL,
  `VC_Createdby` VARCHAR(20) NULL,
  `VC_ModifiedBy` VARCHAR(20) NULL,
  PRIMARY KEY (`N_Id`)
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

CREATE TABLE IF NOT EXISTS `tbl_Client_Alternate_Location` (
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
  PRIMARY KEY (`N_ALOC_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_Contact_Info` (
  `N_CON_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Salutation` VARCHAR(20) NULL,
  `VC_First_Name` VARCHAR(35) NULL,
  `VC_Last_Name` VARCHAR(35) NULL,
  `VC_Title` VARCHAR(50) NULL,
  `VC_Designation` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email_ID` VARCHAR(100) NULL,
  `VC_Contact_Type` VARCHAR(50) NULL,
  `VC_Note` LONGTEXT NULL,
  PRIMARY KEY (`N_CON_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_HealingClassification` (
  `ID` DECIMAL(18,0) NOT NULL,
  `HealingClassificationID` DECIMAL(18,0) NOT NULL,
  `ClientID` DECIMAL(18,0) NOT NULL,
  `ClientProviderID` DECIMAL(18,0) NULL,
  `ColorCode` VARCHAR(10) NULL,
  `ColorName` VARCHAR(50) NULL,
  PRIMARY KEY (`ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_Healing_Hour` (
  `N_HH_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Work_Days` VARCHAR(50) NULL,
  `VC_Lump_Days` VARCHAR(50) NULL,
  `VC_Lump_Dates` VARCHAR(200) NULL,
  `VC_Work_Start` VARCHAR(100) NULL,
  `VC_Work_End` VARCHAR(100) NULL,
  `VC_Work_Break_Start` VARCHAR(100) NULL,
  `VC_Work_Break_End` VARCHAR(100) NULL,
  `VC_Holidays_List` LONGTEXT NULL,
  `VC_App_Allowed_Break_Time` VARCHAR(10) NULL,
  `VC_Mul_App_Allowed_Same_Time` VARCHAR(10) NULL,
  `VC_App_Slots_Ass` VARCHAR(10) NULL,
  `VC_App_Allowed_After_Office` VARCHAR(10) NULL,
  `VC_App_Allowed_Holidays` VARCHAR(10) NULL,
  `VC_Slot_Duration` VARCHAR(50) NULL,
  PRIMARY KEY (`N_HH_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_Hospital` (
  `N_CH_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `N_HS_IDF` DECIMAL(18,0) NULL,
  PRIMARY KEY (`N_CH_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Client_Insurance_Matrix` (
  `N_IM_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `N_Insurance_IDF` DECIMAL(18,0) NULL,
  `VC_PIN` VARCHAR(50) NULL,
  `SDT_Participation_Date` DATETIME(3) NULL,
  `SDT_Termination_Date` DATETIME(3) NULL,
  PRIMARY KEY (`N_IM_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Deposit_Slip` (
  `N_DepositSlip_ID` INT NOT NULL,
  `N_Insurance_IDF` INT NULL,
  `VC_Payment_Method` VARCHAR(30) NULL,
  `N_CheckAmount` DECIMAL(18,2) NULL,
  `SDT_CheckDate` DATETIME(3) NULL,
  `VC_CheckNumber` VARCHAR(30) NULL,
  `VC_Bank` VARCHAR(100) NULL,
  `N_Total_UnApplied` DECIMAL(18,2) NULL,
  `N_Total_Applied` DECIMAL(18,2) NULL,
  `SDT_CreationDate` DATETIME(3) NULL,
  `SDT_ModificationDate` DATETIME(3) NULL,
  `B_Is_InActive` BIT NULL,
  `B_is_Finalize` BIT NOT NULL,
  `CreditAmount` DECIMAL(18,2) NULL,
  `CreditNote` LONGTEXT NULL,
  `DepositNote` VARCHAR(100) NULL,
  `N_Client_IDF` INT NULL,
  `SDT_ReceiptDate` DATETIME(3) NULL,
  `VC_DepositSlipName` VARCHAR(50) NULL,
  `VC_UserID` VARCHAR(50) NULL,
  `VC_PayerType` VARCHAR(20) NULL,
  `VC_ChartNo` VARCHAR(30) NULL,
  `DebitAmount` DECIMAL(18,2) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_EB_ICD_Master` (
  `N_Id` DECIMAL(18,0) NOT NULL,
  `VC_ICD_Code` VARCHAR(20) NOT NULL,
  `VC_Description` VARCHAR(200) NOT NULL,
  `N_ClientId` DECIMAL(18,0) NOT NULL,
  `B_InActive` BIT NOT NULL,
  `B_Is_Deleted` BIT NOT NULL,
  `SDT_CreatedOn` DATETIME(3) NULL,
  `SDT_ModifiedOn` DATETIME(3) NULL,
  `VC_Createdby` VARCHAR(20) NULL,
  `VC_ModifiedBy` VARCHAR(20) NULL,
  PRIMARY KEY (`N_Id`)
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

CREATE TABLE IF NOT EXISTS `tbl_In_Client_Pro_Liability_Ins_Carrier` (
  `N_PLI_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_Carrier_Name` VARCHAR(50) NULL,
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
  `VC_Policy_Num` VARCHAR(50) NULL,
  `SDT_Orig_Eff_Date` DATETIME(3) NULL,
  `SDT_Curr_Eff_Date` DATETIME(3) NULL,
  `SDT_Curr_Exp_Date` DATETIME(3) NULL,
  `N_Amt_Cov_Occ` DECIMAL(18,2) NULL,
  `N_Amt_Cov_Agg` DECIMAL(18,2) NULL,
  `VC_Ind_Cov` VARCHAR(10) NULL,
  PRIMARY KEY (`N_PLI_ID`)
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

CREATE TABLE IF NOT EXISTS `tbl_In_Client_User` (
  `N_CU_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_IDF` DECIMAL(18,0) NULL,
  `VC_First_Name` VARCHAR(35) NULL,
  `VC_Last_Name` VARCHAR(35) NULL,
  `VC_User_ID` VARCHAR(20) NULL,
  `VC_User_Password` VARCHAR(100) NULL,
  `VC_User_Level` VARCHAR(10) NULL,
  `VC_Designation` VARCHAR(50) NULL,
  `VC_Phone1` VARCHAR(20) NULL,
  `VC_Phone_Type1` VARCHAR(15) NULL,
  `VC_Phone2` VARCHAR(20) NULL,
  `VC_Phone_Type2` VARCHAR(15) NULL,
  `VC_Phone3` VARCHAR(20) NULL,
  `VC_Phone_Type3` VARCHAR(15) NULL,
  `VC_Email_ID` VARCHAR(100) NULL,
  `VC_Role` VARCHAR(50) NULL,
  `VC_Comment` LONGTEXT NULL,
  PRIMARY KEY (`N_CU_ID`)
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

CREATE TABLE IF NOT EXISTS `tbl_LEE_Del` (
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
  PRIMARY KEY (`N_Patient_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Language` (
  `ID` DECIMAL(18,0) NOT NULL,
  `ClientID` DECIMAL(18,0) NULL,
  PRIMARY KEY (`ID`)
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

CREATE TABLE IF NOT EXISTS `tbl_Migration_Copy_S` (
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

CREATE TABLE IF NOT EXISTS `tbl_Migration_Copy_P_Relation` (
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

CREATE TABLE IF NOT EXISTS `tbl_Module_Master` (
  `TI_Module_ID` TINYINT UNSIGNED NOT NULL,
  `VC_Module_Name` VARCHAR(50) NULL,
  `VC_Module_Desc` VARCHAR(50) NULL,
  `B_Module_Is_Standard` BIT NULL,
  PRIMARY KEY (`TI_Module_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_New_User` (
  `N_Req_Num` DECIMAL(18,0) NOT NULL,
  `SDT_Req_Date` DATETIME(3) NULL,
  `VC_User_Login_ID` VARCHAR(50) NULL,
  `VC_Last_Name` VARCHAR(50) NULL,
  `VC_First_Name` VARCHAR(50) NULL,
  `VC_Middle_Name` VARCHAR(50) NULL,
  `VC_Forgot_Question` VARCHAR(200) NULL,
  `VC_Forgot_Answer` VARCHAR(200) NULL,
  `VC_Work_Group` VARCHAR(50) NULL,
  `VC_Work_Group_Code` VARCHAR(100) NULL,
  `VC_Designation` VARCHAR(100) NULL,
  `VC_Phone` VARCHAR(20) NULL,
  `VC_Fax` VARCHAR(20) NULL,
  `VC_Email` VARCHAR(100) NULL,
  `VC_Remarks` VARCHAR(200) NULL,
  `B_Is_Admin` BIT NULL,
  PRIMARY KEY (`N_Req_Num`)
);

CREATE TABLE IF NOT EXISTS `tbl_Options` (
  `N_OP_ID` DECIMAL(18,0) NOT NULL,
  `VC_OP_Name` VARCHAR(50) NULL,
  `VC_OP_List` VARCHAR(200) NULL,
  PRIMARY KEY (`N_OP_ID`)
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

CREATE TABLE IF NOT EXISTS `tbl_Patient_Demographics` (
  `N_Patient_ID` DECIMAL(18,0) NOT NULL,
  `VC_Patient_Chart_No` VARCHAR(50) NULL,
  `VC_Patient_Last_Name` VARCHAR(35) NULL,
  `VC_Patient_First_Name` VARCHAR(35) NULL,
  `VC_Patient_Middle_Initial` VARCHAR(5) NULL,
  `VC_Patient_Suffix_Name` VARCHAR(5) NULL,
  `VC_Patient_Home_Address1` VARCHAR(50) NULL,
  `VC_Patient_Home_Address2` VARCHAR(50) NULL,
  `VC_Patient_Home_City` VARCHAR(35) NULL,
  `VC_Patient_Home_State` VARCHAR(35) NULL,
  `VC_Patient_Home_Zip_Code` VARCHAR(10) NULL,
  `VC_Patient_Home_Country` VARCHAR(30) NULL,
  `VC_Patient_Home_Phone` VARCHAR(20) NULL,
  `VC_Patient_Work_Phone` VARCHAR(20) NULL,
  `VC_Patient_Cell_Phone` VARCHAR(20) NULL,
  `VC_Patient_Personal_Email` VARCHAR(100) NULL,
  `VC_Patient_Work_Email` VARCHAR(100) NULL,
  `SDT_Patient_DOB` DATETIME(3) NULL,
  `VC_Patient_Gender` VARCHAR(15) NULL,
  `VC_Patient_Maritial_Status` VARCHAR(20) NULL,
  `VC_Patient_SSN` VARCHAR(100) NULL,
  `VC_Patient_Emergency_Contact_Info` VARCHAR(200) NULL,
  `VC_Patient_Gurantor_Relationship` VARCHAR(20) NULL,
  `VC_Patient_Gurantor_Last_Name` VARCHAR(35) NULL,
  `VC_Patient_Gurantor_First_Name` VARCHAR(35) NULL,
  `VC_Patient_Gurantor_DOB` DATETIME(3) NULL,
  `VC_Patient_Gurantor_Gender` VARCHAR(15) NULL,
  `VC_Patient_Gurantor_SSN` VARCHAR(100) NULL,
  `VC_Patient_Gurantor_Personal_Email` VARCHAR(100) NULL,
  `VC_Patient_Gurantor_Home_Address1` VARCHAR(50) NULL,
  `VC_Patient_Gurantor_Home_Address2` VARCHAR(50) NULL,
  `VC_Patient_Gurantor_City` VARCHAR(35) NULL,
  `VC_Patient_Gurantor_State` VARCHAR(35) NULL,
  `VC_Patient_Gurantor_Zip_Code` VARCHAR(10) NULL,
  `VC_Patient_Gurantor_Country` VARCHAR(50) NULL,
  `VC_Patient_Gurantor_Cell_Phone` VARCHAR(20) NULL,
  `VC_Patient_Gurantor_Home_Phone` VARCHAR(20) NULL,
  `VC_Patient_Gurantor_Work_Phone` VARCHAR(20) NULL,
  `VC_Patient_Primary_Insurance_Name` VARCHAR(50) NULL,
  `VC_Patient_Primary_Policy_Holder_Name` VARCHAR(75) NULL,
  `VC_Patient_Primary_Policy_Holder_Relationship` VARCHAR(30) NULL,
  `VC_Patient_Primary_Policy_No` VARCHAR(15) NULL,
  `VC_Patient_Primary_Group_No` VARCHAR(15) NULL,
  `SDT_Patient_Primary_Policy_Date` DATETIME(3) NULL,
  `SDT_Patient_Primary_Start_Date` DATETIME(3) NULL,
  `SDT_Patient_Primary_End_Date` DATETIME(3) NULL,
  `VC_Patient_Secondary_Insurance_Name` VARCHAR(50) NULL,
  `VC_Patient_Secondary_Policy_Holder_Name` VARCHAR(75) NULL,
  `VC_Patient_Secondary_Policy_Holder_Relationship` VARCHAR(30) NULL,
  `VC_Patient_Secondary_Policy_No` VARCHAR(15) NULL,
  `VC_Patient_Secondary_Group_No` VARCHAR(15) NULL,
  `SDT_Patient_Secondary_Policy_Date` DATETIME(3) NULL,
  `SDT_Patient_Secondary_Start_Date` DATETIME(3) NULL,
  `SDT_Patient_Secondary_End_Date` DATETIME(3) NULL,
  `VC_Patient_Primary_Care_Physician` VARCHAR(75) NULL,
  `VC_Patient_Referral_Source` VARCHAR(75) NULL,
  `VC_Patient_Referring_Physician` VARCHAR(75) NULL,
  `VC_Patient_Supervising_Physician` VARCHAR(75) NULL,
  `B_Patient_Signature_online` BIT NULL,
  `SDT_Patient_Signature_Date` DATETIME(3) NULL,
  `VC_Patient_Created_By_IDF` VARCHAR(30) NULL,
  `SDT_Patient_Created_On` DATETIME(3) NULL,
  `VC_Patient_Modified_By_IDF` VARCHAR(30) NULL,
  `SDT_Patient_Modified_On` DATETIME(3) NULL,
  `SDT_Patient_Last_Visited_On` DATETIME(3) NULL,
  `B_Patient_Is_Deleted` BIT NULL,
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

CREATE TABLE IF NOT EXISTS `tbl_ProjectMaster` (
  `VC_PID` DECIMAL(18,0) NOT NULL,
  `VC_ProjectName` VARCHAR(200) NULL,
  `VC_CreatedBy` VARCHAR(50) NULL,
  `VC_ModifedBy` VARCHAR(50) NULL,
  `B_IsActive` BIT NOT NULL,
  `B_IsDeleted` BIT NOT NULL,
  `VC_CreatedDate` DATETIME(3) NULL,
  `VC_ModifedDate` DATETIME(3) NULL,
  PRIMARY KEY (`VC_PID`)
);

CREATE TABLE IF NOT EXISTS `tbl_Task_Assigner` (
  `N_TaskID` DECIMAL(18,0) NOT NULL,
  `Employee_Name_ID` VARCHAR(50) NOT NULL,
  `Task_Module_Name` VARCHAR(50) NOT NULL,
  `Description` LONGTEXT NOT NULL,
  `Status` VARCHAR(50) NOT NULL,
  `Estimated_Time` VARCHAR(50) NOT NULL,
  `Start_Time` DATETIME(3) NOT NULL,
  `End_Time` DATETIME(3) NOT NULL,
  `N_PID_IDF` DECIMAL(18,0) NULL,
  `B_Is_Deleted` BIT NULL,
  `Assigned_By` VARCHAR(20) NOT NULL,
  `Modified_By` VARCHAR(20) NULL,
  PRIMARY KEY (`N_TaskID`)
);

CREATE TABLE IF NOT EXISTS `tbl_TimeSheet_Role` (
  `VC_Name` VARCHAR(20) NULL,
  `VC_Role` VARCHAR(20) NULL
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

CREATE TABLE IF NOT EXISTS `tbl_Transactions_Comment` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `Claim_Number` DECIMAL(18,0) NULL,
  `PKID` DECIMAL(18,0) NULL,
  `Comment` LONGTEXT NULL,
  `B_Is_Supervisor` BIT NULL,
  `Supervisor_Alert` VARCHAR(50) NULL,
  `B_Is_Provider` VARCHAR(50) NULL,
  `Provider_Alert` VARCHAR(50) NULL,
  `Created_By` VARCHAR(50) NULL,
  `Date_Created` DATETIME(3) NULL,
  `Is_Answered` BIT NOT NULL,
  `User_Group` VARCHAR(200) NULL,
  `N_ClientIDF` DECIMAL(18,0) NULL,
  `N_SourceIDF` DECIMAL(18,0) NULL,
  `VC_ChartNo` VARCHAR(50) NULL,
  `SDT_DOS` DATETIME(3) NULL,
  `B_Type` BIT NULL,
  PRIMARY KEY (`N_ID`)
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

CREATE TABLE IF NOT EXISTS `tbl_User_System` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `VC_User_Login_ID` VARCHAR(50) NULL,
  `VC_Client_Code` VARCHAR(50) NULL,
  `VC_Registry_Code` VARCHAR(50) NULL,
  `B_Is_Active` BIT NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_User_System_Info` (
  `VC_User_Login_IDF` VARCHAR(20) NULL,
  `VC_User_ComputerName` VARCHAR(200) NULL,
  `VC_User_UserDomain` VARCHAR(200) NULL,
  `VC_User_UserName` VARCHAR(200) NULL
);

CREATE TABLE IF NOT EXISTS `tbl_User_Temp` (
  `N_ID` DECIMAL(18,0) NOT NULL,
  `N_Client_ID` DECIMAL(18,0) NULL,
  `VC_UID` VARCHAR(50) NULL,
  `VC_PWD` LONGTEXT NULL,
  `B_Is_Deleted` BIT NULL,
  PRIMARY KEY (`N_ID`)
);

CREATE TABLE IF NOT EXISTS `tbl_VisitBillingCodes` (
  `CPTCode` VARCHAR(50) NOT NULL,
  `PatientVisitID` DECIMAL(18,0) NOT NULL,
  `VisitBillingCodeID` DECIMAL(18,0) NOT NULL,
  `CPTCodeDesc` VARCHAR(200) NULL,
  `CPTCodeUnit` INT NULL,
  PRIMARY KEY (`VisitBillingCodeID`)
);

CREATE TABLE IF NOT EXISTS `tbl_VisitBillingDiagnoses` (
  `ICD9Code` VARCHAR(20) NULL,
  `OtherDiagnosis` VARCHAR(200) NULL,
  `VisitBillingCodeID` DECIMAL(18,0) NOT NULL,
  `CPTCodeDiagnosisID` DECIMAL(18,0) NOT NULL,
  `PatientDiagnosisID` DECIMAL(18,0) NULL,
  `ICD9Description` VARCHAR(200) NULL,
  PRIMARY KEY (`CPTCodeDiagnosisID`)
);

CREATE TABLE IF NOT EXISTS `tbl_VisitBillingModifiers` (
  `CPTModifierID` VARCHAR(20) NOT NULL,
  `VisitBillingModifierID` DECIMAL(18,0) NOT NULL,
  `VisitBillingCodeID` DECIMAL(18,0) NOT NULL,
  PRIMARY KEY (`VisitBillingModifierID`)
);

CREATE TABLE IF NOT EXISTS `tbl_WorkOrder` (
  `WorkOrderID` DECIMAL(18,0) NOT NULL,
  `ClientID` DECIMAL(18,0) NULL,
  `WorkOrderName` VARCHAR(50) NULL,
  `WorkOrderCode` VARCHAR(50) NULL,
  `AssignmentDate` DATETIME(3) NULL,
  `FileName` VARCHAR(50) NULL,
  `JallalorCount` INT NOT NULL,
  `ZentetecCount` INT NOT NULL,
  `ProcessHold` INT NOT NULL,
  `Created_On` DATETIME(3) NULL,
  `Modified_On` DATETIME(3) NULL,
  `Created_By` DECIMAL(18,0) NULL,
  `Modified_By` DECIMAL(18,0) NULL,
  `StartDate` DATE NULL,
  `EndDate` DATE NULL,
  `ParentWorkOrderID` DECIMAL(18,0) NULL,
  `OfficeVisitClaimCount` INT NULL,
  `HospitalClaimCount` INT NULL,
  `CapitationClaimCount` INT NULL,
  `CashClaimCount` INT NULL,
  `IsReleasedByJallalor` BIT NULL,
  PRIMARY KEY (`WorkOrderID`)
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

DELIMITER //
CREATE TRIGGER IF NOT EXISTS `tbl_Hospital_Master_identity` BEFORE INSERT ON `tbl_Hospital_Master` FOR EACH ROW BEGIN
  IF NEW.`N_HS_ID` IS NULL OR NEW.`N_HS_ID` = 0 THEN SET NEW.`N_HS_ID` = (SELECT IFNULL(MAX(`N_HS_ID`), 0) + 1 FROM `tbl_Hospital_Master`); END IF;
  SET @scope_identity = NEW.`N_HS_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_ICD_identity` BEFORE INSERT ON `tbl_ICD` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_ICD`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_ClassificationSetupSubItems_identity` BEFORE INSERT ON `tbl_In_Client_ClassificationSetupSubItems` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_In_Client_ClassificationSetupSubItems`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Contact_Info_identity` BEFORE INSERT ON `tbl_In_Client_Contact_Info` FOR EACH ROW BEGIN
  IF NEW.`N_CON_ID` IS NULL OR NEW.`N_CON_ID` = 0 THEN SET NEW.`N_CON_ID` = (SELECT IFNULL(MAX(`N_CON_ID`), 0) + 1 FROM `tbl_In_Client_Contact_Info`); END IF;
  SET @scope_identity = NEW.`N_CON_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Healing_Hour_identity` BEFORE INSERT ON `tbl_In_Client_Healing_Hour` FOR EACH ROW BEGIN
  IF NEW.`N_HH_ID` IS NULL OR NEW.`N_HH_ID` = 0 THEN SET NEW.`N_HH_ID` = (SELECT IFNULL(MAX(`N_HH_ID`), 0) + 1 FROM `tbl_In_Client_Healing_Hour`); END IF;
  SET @scope_identity = NEW.`N_HH_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Hospital_identity` BEFORE INSERT ON `tbl_In_Client_Hospital` FOR EACH ROW BEGIN
  IF NEW.`N_CH_ID` IS NULL OR NEW.`N_CH_ID` = 0 THEN SET NEW.`N_CH_ID` = (SELECT IFNULL(MAX(`N_CH_ID`), 0) + 1 FROM `tbl_In_Client_Hospital`); END IF;
  SET @scope_identity = NEW.`N_CH_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Statement_identity` BEFORE INSERT ON `tbl_Patient_Statement` FOR EACH ROW BEGIN
  IF NEW.`N_Patient_Statement` IS NULL OR NEW.`N_Patient_Statement` = 0 THEN SET NEW.`N_Patient_Statement` = (SELECT IFNULL(MAX(`N_Patient_Statement`), 0) + 1 FROM `tbl_Patient_Statement`); END IF;
  SET @scope_identity = NEW.`N_Patient_Statement`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Subscriber_Info_identity` BEFORE INSERT ON `tbl_Patient_Subscriber_Info` FOR EACH ROW BEGIN
  IF NEW.`N_SUB_ID` IS NULL OR NEW.`N_SUB_ID` = 0 THEN SET NEW.`N_SUB_ID` = (SELECT IFNULL(MAX(`N_SUB_ID`), 0) + 1 FROM `tbl_Patient_Subscriber_Info`); END IF;
  SET @scope_identity = NEW.`N_SUB_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ClaimDetail_ErrorLog_identity` BEFORE INSERT ON `tbl_Emdeon_ClaimDetail_ErrorLog` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_Emdeon_ClaimDetail_ErrorLog`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_ClaimService_Transactions_identity` BEFORE INSERT ON `tbl_Emdeon_ERA_ClaimService_Transactions` FOR EACH ROW BEGIN
  IF NEW.`N_Trn_Id` IS NULL OR NEW.`N_Trn_Id` = 0 THEN SET NEW.`N_Trn_Id` = (SELECT IFNULL(MAX(`N_Trn_Id`), 0) + 1 FROM `tbl_Emdeon_ERA_ClaimService_Transactions`); END IF;
  SET @scope_identity = NEW.`N_Trn_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_ClaimServices_identity` BEFORE INSERT ON `tbl_Emdeon_ERA_ClaimServices` FOR EACH ROW BEGIN
  IF NEW.`N_Service_Id` IS NULL OR NEW.`N_Service_Id` = 0 THEN SET NEW.`N_Service_Id` = (SELECT IFNULL(MAX(`N_Service_Id`), 0) + 1 FROM `tbl_Emdeon_ERA_ClaimServices`); END IF;
  SET @scope_identity = NEW.`N_Service_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_ClaimService_HC_Remarks_identity` BEFORE INSERT ON `tbl_Emdeon_ERA_ClaimService_HC_Remarks` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_Emdeon_ERA_ClaimService_HC_Remarks`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Remittance_Advice_Remark_Codes_identity` BEFORE INSERT ON `tbl_Remittance_Advice_Remark_Codes` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_Remittance_Advice_Remark_Codes`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Adjustment_Reason_Codes_identity` BEFORE INSERT ON `tbl_Adjustment_Reason_Codes` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_Adjustment_Reason_Codes`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_271_EB_identity` BEFORE INSERT ON `tbl_271_EB` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_271_EB`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Company_Master_identity` BEFORE INSERT ON `tbl_Company_Master` FOR EACH ROW BEGIN
  IF NEW.`N_Company_ID` IS NULL OR NEW.`N_Company_ID` = 0 THEN SET NEW.`N_Company_ID` = (SELECT IFNULL(MAX(`N_Company_ID`), 0) + 1 FROM `tbl_Company_Master`); END IF;
  SET @scope_identity = NEW.`N_Company_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Country_State_identity` BEFORE INSERT ON `tbl_Country_State` FOR EACH ROW BEGIN
  IF NEW.`N_State_ID` IS NULL OR NEW.`N_State_ID` = 0 THEN SET NEW.`N_State_ID` = (SELECT IFNULL(MAX(`N_State_ID`), 0) + 1 FROM `tbl_Country_State`); END IF;
  SET @scope_identity = NEW.`N_State_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Country_Evrerex_identity` BEFORE INSERT ON `tbl_Country_Evrerex` FOR EACH ROW BEGIN
  IF NEW.`N_Country_ID` IS NULL OR NEW.`N_Country_ID` = 0 THEN SET NEW.`N_Country_ID` = (SELECT IFNULL(MAX(`N_Country_ID`), 0) + 1 FROM `tbl_Country_Evrerex`); END IF;
  SET @scope_identity = NEW.`N_Country_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_CPT_identity` BEFORE INSERT ON `tbl_CPT` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_CPT`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Healing_Classification_identity` BEFORE INSERT ON `tbl_Healing_Classification` FOR EACH ROW BEGIN
  IF NEW.`N_He_ID` IS NULL OR NEW.`N_He_ID` = 0 THEN SET NEW.`N_He_ID` = (SELECT IFNULL(MAX(`N_He_ID`), 0) + 1 FROM `tbl_Healing_Classification`); END IF;
  SET @scope_identity = NEW.`N_He_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_837_Claims_identity` BEFORE INSERT ON `tbl_Emdeon_837_Claims` FOR EACH ROW BEGIN
  IF NEW.`N_837Cl_Id` IS NULL OR NEW.`N_837Cl_Id` = 0 THEN SET NEW.`N_837Cl_Id` = (SELECT IFNULL(MAX(`N_837Cl_Id`), 0) + 1 FROM `tbl_Emdeon_837_Claims`); END IF;
  SET @scope_identity = NEW.`N_837Cl_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_GetFiles_identity` BEFORE INSERT ON `tbl_Emdeon_GetFiles` FOR EACH ROW BEGIN
  IF NEW.`N_Response_Id` IS NULL OR NEW.`N_Response_Id` = 0 THEN SET NEW.`N_Response_Id` = (SELECT IFNULL(MAX(`N_Response_Id`), 0) + 1 FROM `tbl_Emdeon_GetFiles`); END IF;
  SET @scope_identity = NEW.`N_Response_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_Segregated_Responses_identity` BEFORE INSERT ON `tbl_Emdeon_Segregated_Responses` FOR EACH ROW BEGIN
  IF NEW.`N_Seg_Id` IS NULL OR NEW.`N_Seg_Id` = 0 THEN SET NEW.`N_Seg_Id` = (SELECT IFNULL(MAX(`N_Seg_Id`), 0) + 1 FROM `tbl_Emdeon_Segregated_Responses`); END IF;
  SET @scope_identity = NEW.`N_Seg_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_User_Master_identity` BEFORE INSERT ON `tbl_User_Master` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_User_Master`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_CPT_Amount_identity` BEFORE INSERT ON `tbl_CPT_Amount` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_CPT_Amount`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Appointments_Patient_Insurance_Info_identity` BEFORE INSERT ON `tbl_Appointments_Patient_Insurance_Info` FOR EACH ROW BEGIN
  IF NEW.`N_API_ID` IS NULL OR NEW.`N_API_ID` = 0 THEN SET NEW.`N_API_ID` = (SELECT IFNULL(MAX(`N_API_ID`), 0) + 1 FROM `tbl_Appointments_Patient_Insurance_Info`); END IF;
  SET @scope_identity = NEW.`N_API_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_EB_CPT_Master_identity` BEFORE INSERT ON `tbl_EB_CPT_Master` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_EB_CPT_Master`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Session_Master_identity` BEFORE INSERT ON `tbl_Session_Master` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_Session_Master`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Specialty_Type_identity` BEFORE INSERT ON `tbl_Specialty_Type` FOR EACH ROW BEGIN
  IF NEW.`N_Sp_ID` IS NULL OR NEW.`N_Sp_ID` = 0 THEN SET NEW.`N_Sp_ID` = (SELECT IFNULL(MAX(`N_Sp_ID`), 0) + 1 FROM `tbl_Specialty_Type`); END IF;
  SET @scope_identity = NEW.`N_Sp_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_SubWorkOrder_identity` BEFORE INSERT ON `tbl_SubWorkOrder` FOR EACH ROW BEGIN
  IF NEW.`SubWorkOrderID` IS NULL OR NEW.`SubWorkOrderID` = 0 THEN SET NEW.`SubWorkOrderID` = (SELECT IFNULL(MAX(`SubWorkOrderID`), 0) + 1 FROM `tbl_SubWorkOrder`); END IF;
  SET @scope_identity = NEW.`SubWorkOrderID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_Pro_Liability_Ins_Carrier_identity` BEFORE INSERT ON `tbl_Client_Pro_Liability_Ins_Carrier` FOR EACH ROW BEGIN
  IF NEW.`N_PLI_ID` IS NULL OR NEW.`N_PLI_ID` = 0 THEN SET NEW.`N_PLI_ID` = (SELECT IFNULL(MAX(`N_PLI_ID`), 0) + 1 FROM `tbl_Client_Pro_Liability_Ins_Carrier`); END IF;
  SET @scope_identity = NEW.`N_PLI_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_Provider_identity` BEFORE INSERT ON `tbl_Client_Provider` FOR EACH ROW BEGIN
  IF NEW.`N_PRO_ID` IS NULL OR NEW.`N_PRO_ID` = 0 THEN SET NEW.`N_PRO_ID` = (SELECT IFNULL(MAX(`N_PRO_ID`), 0) + 1 FROM `tbl_Client_Provider`); END IF;
  SET @scope_identity = NEW.`N_PRO_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_Remit_Address_identity` BEFORE INSERT ON `tbl_Client_Remit_Address` FOR EACH ROW BEGIN
  IF NEW.`N_RA_ID` IS NULL OR NEW.`N_RA_ID` = 0 THEN SET NEW.`N_RA_ID` = (SELECT IFNULL(MAX(`N_RA_ID`), 0) + 1 FROM `tbl_Client_Remit_Address`); END IF;
  SET @scope_identity = NEW.`N_RA_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_ClaimReceiverLog_identity` BEFORE INSERT ON `tbl_ClaimReceiverLog` FOR EACH ROW BEGIN
  IF NEW.`ClaimReceiverLogID` IS NULL OR NEW.`ClaimReceiverLogID` = 0 THEN SET NEW.`ClaimReceiverLogID` = (SELECT IFNULL(MAX(`ClaimReceiverLogID`), 0) + 1 FROM `tbl_ClaimReceiverLog`); END IF;
  SET @scope_identity = NEW.`ClaimReceiverLogID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_identity` BEFORE INSERT ON `tbl_Client` FOR EACH ROW BEGIN
  IF NEW.`N_Client_ID` IS NULL OR NEW.`N_Client_ID` = 0 THEN SET NEW.`N_Client_ID` = (SELECT IFNULL(MAX(`N_Client_ID`), 0) + 1 FROM `tbl_Client`); END IF;
  SET @scope_identity = NEW.`N_Client_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Provider_Queryresponse_identity` BEFORE INSERT ON `tbl_Provider_Queryresponse` FOR EACH ROW BEGIN
  IF NEW.`I_ID` IS NULL OR NEW.`I_ID` = 0 THEN SET NEW.`I_ID` = (SELECT IFNULL(MAX(`I_ID`), 0) + 1 FROM `tbl_Provider_Queryresponse`); END IF;
  SET @scope_identity = NEW.`I_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Provider_Query_identity` BEFORE INSERT ON `tbl_Provider_Query` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_Provider_Query`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Transactions_Comment_Response_identity` BEFORE INSERT ON `tbl_Transactions_Comment_Response` FOR EACH ROW BEGIN
  IF NEW.`I_ID` IS NULL OR NEW.`I_ID` = 0 THEN SET NEW.`I_ID` = (SELECT IFNULL(MAX(`I_ID`), 0) + 1 FROM `tbl_Transactions_Comment_Response`); END IF;
  SET @scope_identity = NEW.`I_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Remit_Address_identity` BEFORE INSERT ON `tbl_In_Client_Remit_Address` FOR EACH ROW BEGIN
  IF NEW.`N_RA_ID` IS NULL OR NEW.`N_RA_ID` = 0 THEN SET NEW.`N_RA_ID` = (SELECT IFNULL(MAX(`N_RA_ID`), 0) + 1 FROM `tbl_In_Client_Remit_Address`); END IF;
  SET @scope_identity = NEW.`N_RA_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Race_identity` BEFORE INSERT ON `tbl_Race` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_Race`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Reason_Codes_identity` BEFORE INSERT ON `tbl_Reason_Codes` FOR EACH ROW BEGIN
  IF NEW.`N_Reason_ID` IS NULL OR NEW.`N_Reason_ID` = 0 THEN SET NEW.`N_Reason_ID` = (SELECT IFNULL(MAX(`N_Reason_ID`), 0) + 1 FROM `tbl_Reason_Codes`); END IF;
  SET @scope_identity = NEW.`N_Reason_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Saved_Search_identity` BEFORE INSERT ON `tbl_Saved_Search` FOR EACH ROW BEGIN
  IF NEW.`N_Saved_Search_ID` IS NULL OR NEW.`N_Saved_Search_ID` = 0 THEN SET NEW.`N_Saved_Search_ID` = (SELECT IFNULL(MAX(`N_Saved_Search_ID`), 0) + 1 FROM `tbl_Saved_Search`); END IF;
  SET @scope_identity = NEW.`N_Saved_Search_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_ProviderAdjustment_identity` BEFORE INSERT ON `tbl_ProviderAdjustment` FOR EACH ROW BEGIN
  IF NEW.`N_PID` IS NULL OR NEW.`N_PID` = 0 THEN SET NEW.`N_PID` = (SELECT IFNULL(MAX(`N_PID`), 0) + 1 FROM `tbl_ProviderAdjustment`); END IF;
  SET @scope_identity = NEW.`N_PID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_User_identity` BEFORE INSERT ON `tbl_Client_User` FOR EACH ROW BEGIN
  IF NEW.`N_CU_ID` IS NULL OR NEW.`N_CU_ID` = 0 THEN SET NEW.`N_CU_ID` = (SELECT IFNULL(MAX(`N_CU_ID`), 0) + 1 FROM `tbl_Client_User`); END IF;
  SET @scope_identity = NEW.`N_CU_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Alternate_Location_identity` BEFORE INSERT ON `tbl_In_Client_Alternate_Location` FOR EACH ROW BEGIN
  IF NEW.`N_ALOC_ID` IS NULL OR NEW.`N_ALOC_ID` = 0 THEN SET NEW.`N_ALOC_ID` = (SELECT IFNULL(MAX(`N_ALOC_ID`), 0) + 1 FROM `tbl_In_Client_Alternate_Location`); END IF;
  SET @scope_identity = NEW.`N_ALOC_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_ClassificationSetup_identity` BEFORE INSERT ON `tbl_In_Client_ClassificationSetup` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_In_Client_ClassificationSetup`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Modifiers_identity` BEFORE INSERT ON `tbl_Modifiers` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_Modifiers`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_InsuranceType_identity` BEFORE INSERT ON `tbl_InsuranceType` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_InsuranceType`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Visit_identity` BEFORE INSERT ON `tbl_Patient_Visit` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_Patient_Visit`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_PatientHL7Status_identity` BEFORE INSERT ON `tbl_PatientHL7Status` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_PatientHL7Status`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_PatientPaymentDetails_identity` BEFORE INSERT ON `tbl_PatientPaymentDetails` FOR EACH ROW BEGIN
  IF NEW.`PaymentDetailID` IS NULL OR NEW.`PaymentDetailID` = 0 THEN SET NEW.`PaymentDetailID` = (SELECT IFNULL(MAX(`PaymentDetailID`), 0) + 1 FROM `tbl_PatientPaymentDetails`); END IF;
  SET @scope_identity = NEW.`PaymentDetailID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Practice_Type_identity` BEFORE INSERT ON `tbl_Practice_Type` FOR EACH ROW BEGIN
  IF NEW.`N_Pr_ID` IS NULL OR NEW.`N_Pr_ID` = 0 THEN SET NEW.`N_Pr_ID` = (SELECT IFNULL(MAX(`N_Pr_ID`), 0) + 1 FROM `tbl_Practice_Type`); END IF;
  SET @scope_identity = NEW.`N_Pr_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Provider_Code_identity` BEFORE INSERT ON `tbl_Provider_Code` FOR EACH ROW BEGIN
  IF NEW.`N_PRO_ID` IS NULL OR NEW.`N_PRO_ID` = 0 THEN SET NEW.`N_PRO_ID` = (SELECT IFNULL(MAX(`N_PRO_ID`), 0) + 1 FROM `tbl_Provider_Code`); END IF;
  SET @scope_identity = NEW.`N_PRO_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Question_Master_identity` BEFORE INSERT ON `tbl_Question_Master` FOR EACH ROW BEGIN
  IF NEW.`N_QID` IS NULL OR NEW.`N_QID` = 0 THEN SET NEW.`N_QID` = (SELECT IFNULL(MAX(`N_QID`), 0) + 1 FROM `tbl_Question_Master`); END IF;
  SET @scope_identity = NEW.`N_QID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Ethnicity_identity` BEFORE INSERT ON `tbl_Ethnicity` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_Ethnicity`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Final_Insurance_identity` BEFORE INSERT ON `tbl_Final_Insurance` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_Final_Insurance`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_FTP_Errors_identity` BEFORE INSERT ON `tbl_FTP_Errors` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_FTP_Errors`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Gurantor_identity` BEFORE INSERT ON `tbl_Gurantor` FOR EACH ROW BEGIN
  IF NEW.`N_Gurantor_ID` IS NULL OR NEW.`N_Gurantor_ID` = 0 THEN SET NEW.`N_Gurantor_ID` = (SELECT IFNULL(MAX(`N_Gurantor_ID`), 0) + 1 FROM `tbl_Gurantor`); END IF;
  SET @scope_identity = NEW.`N_Gurantor_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Alternate_Location_identity` BEFORE INSERT ON `tbl_Patient_Alternate_Location` FOR EACH ROW BEGIN
  IF NEW.`N_ALOC_ID` IS NULL OR NEW.`N_ALOC_ID` = 0 THEN SET NEW.`N_ALOC_ID` = (SELECT IFNULL(MAX(`N_ALOC_ID`), 0) + 1 FROM `tbl_Patient_Alternate_Location`); END IF;
  SET @scope_identity = NEW.`N_ALOC_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Appointment_identity` BEFORE INSERT ON `tbl_Patient_Appointment` FOR EACH ROW BEGIN
  IF NEW.`N_Patient_App_ID` IS NULL OR NEW.`N_Patient_App_ID` = 0 THEN SET NEW.`N_Patient_App_ID` = (SELECT IFNULL(MAX(`N_Patient_App_ID`), 0) + 1 FROM `tbl_Patient_Appointment`); END IF;
  SET @scope_identity = NEW.`N_Patient_App_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Guarantor_Details_identity` BEFORE INSERT ON `tbl_Patient_Guarantor_Details` FOR EACH ROW BEGIN
  IF NEW.`N_GU_ID` IS NULL OR NEW.`N_GU_ID` = 0 THEN SET NEW.`N_GU_ID` = (SELECT IFNULL(MAX(`N_GU_ID`), 0) + 1 FROM `tbl_Patient_Guarantor_Details`); END IF;
  SET @scope_identity = NEW.`N_GU_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Image_Attachments_identity` BEFORE INSERT ON `tbl_Patient_Image_Attachments` FOR EACH ROW BEGIN
  IF NEW.`N_Img_ID` IS NULL OR NEW.`N_Img_ID` = 0 THEN SET NEW.`N_Img_ID` = (SELECT IFNULL(MAX(`N_Img_ID`), 0) + 1 FROM `tbl_Patient_Image_Attachments`); END IF;
  SET @scope_identity = NEW.`N_Img_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_Contacts_identity` BEFORE INSERT ON `tbl_Insurance_Contacts` FOR EACH ROW BEGIN
  IF NEW.`N_Insurance_Contact_ID` IS NULL OR NEW.`N_Insurance_Contact_ID` = 0 THEN SET NEW.`N_Insurance_Contact_ID` = (SELECT IFNULL(MAX(`N_Insurance_Contact_ID`), 0) + 1 FROM `tbl_Insurance_Contacts`); END IF;
  SET @scope_identity = NEW.`N_Insurance_Contact_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_EDI_identity` BEFORE INSERT ON `tbl_Insurance_EDI` FOR EACH ROW BEGIN
  IF NEW.`N_Insurance_EDI_ID` IS NULL OR NEW.`N_Insurance_EDI_ID` = 0 THEN SET NEW.`N_Insurance_EDI_ID` = (SELECT IFNULL(MAX(`N_Insurance_EDI_ID`), 0) + 1 FROM `tbl_Insurance_EDI`); END IF;
  SET @scope_identity = NEW.`N_Insurance_EDI_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_Locations_identity` BEFORE INSERT ON `tbl_Insurance_Locations` FOR EACH ROW BEGIN
  IF NEW.`N_Insurance_Location_ID` IS NULL OR NEW.`N_Insurance_Location_ID` = 0 THEN SET NEW.`N_Insurance_Location_ID` = (SELECT IFNULL(MAX(`N_Insurance_Location_ID`), 0) + 1 FROM `tbl_Insurance_Locations`); END IF;
  SET @scope_identity = NEW.`N_Insurance_Location_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_OLD_Codes_identity` BEFORE INSERT ON `tbl_Insurance_OLD_Codes` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_Insurance_OLD_Codes`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_Realtime_Options_identity` BEFORE INSERT ON `tbl_Insurance_Realtime_Options` FOR EACH ROW BEGIN
  IF NEW.`N_insurance_Realtime_ID` IS NULL OR NEW.`N_insurance_Realtime_ID` = 0 THEN SET NEW.`N_insurance_Realtime_ID` = (SELECT IFNULL(MAX(`N_insurance_Realtime_ID`), 0) + 1 FROM `tbl_Insurance_Realtime_Options`); END IF;
  SET @scope_identity = NEW.`N_insurance_Realtime_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_Type_Code_identity` BEFORE INSERT ON `tbl_Insurance_Type_Code` FOR EACH ROW BEGIN
  IF NEW.`N_Ins_Type_ID` IS NULL OR NEW.`N_Ins_Type_ID` = 0 THEN SET NEW.`N_Ins_Type_ID` = (SELECT IFNULL(MAX(`N_Ins_Type_ID`), 0) + 1 FROM `tbl_Insurance_Type_Code`); END IF;
  SET @scope_identity = NEW.`N_Ins_Type_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_271_identity` BEFORE INSERT ON `tbl_271` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_271`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_migration_identity` BEFORE INSERT ON `tbl_migration` FOR EACH ROW BEGIN
  IF NEW.`id` IS NULL OR NEW.`id` = 0 THEN SET NEW.`id` = (SELECT IFNULL(MAX(`id`), 0) + 1 FROM `tbl_migration`); END IF;
  SET @scope_identity = NEW.`id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_identity` BEFORE INSERT ON `tbl_Migration_Copy` FOR EACH ROW BEGIN
  IF NEW.`id` IS NULL OR NEW.`id` = 0 THEN SET NEW.`id` = (SELECT IFNULL(MAX(`id`), 0) + 1 FROM `tbl_Migration_Copy`); END IF;
  SET @scope_identity = NEW.`id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_P_identity` BEFORE INSERT ON `tbl_Migration_Copy_P` FOR EACH ROW BEGIN
  IF NEW.`id` IS NULL OR NEW.`id` = 0 THEN SET NEW.`id` = (SELECT IFNULL(MAX(`id`), 0) + 1 FROM `tbl_Migration_Copy_P`); END IF;
  SET @scope_identity = NEW.`id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_CSRLog_identity` BEFORE INSERT ON `tbl_CSRLog` FOR EACH ROW BEGIN
  IF NEW.`CSRLogID` IS NULL OR NEW.`CSRLogID` = 0 THEN SET NEW.`CSRLogID` = (SELECT IFNULL(MAX(`CSRLogID`), 0) + 1 FROM `tbl_CSRLog`); END IF;
  SET @scope_identity = NEW.`CSRLogID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_CSRLogDetails_identity` BEFORE INSERT ON `tbl_CSRLogDetails` FOR EACH ROW BEGIN
  IF NEW.`CSRLogDetailID` IS NULL OR NEW.`CSRLogDetailID` = 0 THEN SET NEW.`CSRLogDetailID` = (SELECT IFNULL(MAX(`CSRLogDetailID`), 0) + 1 FROM `tbl_CSRLogDetails`); END IF;
  SET @scope_identity = NEW.`CSRLogDetailID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_EB_Master_identity` BEFORE INSERT ON `tbl_EB_Master` FOR EACH ROW BEGIN
  IF NEW.`N_EB_ID` IS NULL OR NEW.`N_EB_ID` = 0 THEN SET NEW.`N_EB_ID` = (SELECT IFNULL(MAX(`N_EB_ID`), 0) + 1 FROM `tbl_EB_Master`); END IF;
  SET @scope_identity = NEW.`N_EB_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Employer_identity` BEFORE INSERT ON `tbl_Employer` FOR EACH ROW BEGIN
  IF NEW.`N_Employer_ID` IS NULL OR NEW.`N_Employer_ID` = 0 THEN SET NEW.`N_Employer_ID` = (SELECT IFNULL(MAX(`N_Employer_ID`), 0) + 1 FROM `tbl_Employer`); END IF;
  SET @scope_identity = NEW.`N_Employer_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_271_Temp_identity` BEFORE INSERT ON `tbl_271_Temp` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_271_Temp`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_837_Response_Mapping_identity` BEFORE INSERT ON `tbl_837_Response_Mapping` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_837_Response_Mapping`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_AAA_Code_identity` BEFORE INSERT ON `tbl_AAA_Code` FOR EACH ROW BEGIN
  IF NEW.`N_AAA_ID` IS NULL OR NEW.`N_AAA_ID` = 0 THEN SET NEW.`N_AAA_ID` = (SELECT IFNULL(MAX(`N_AAA_ID`), 0) + 1 FROM `tbl_AAA_Code`); END IF;
  SET @scope_identity = NEW.`N_AAA_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_App_FTP_Errors_identity` BEFORE INSERT ON `tbl_App_FTP_Errors` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_App_FTP_Errors`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_AppointmentHL7Status_identity` BEFORE INSERT ON `tbl_AppointmentHL7Status` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_AppointmentHL7Status`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Appointments_E_Super_Bill_identity` BEFORE INSERT ON `tbl_Appointments_E_Super_Bill` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_Appointments_E_Super_Bill`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Appointments_SuperBill_Main_identity` BEFORE INSERT ON `tbl_Appointments_SuperBill_Main` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_Appointments_SuperBill_Main`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Audit_Trail_identity` BEFORE INSERT ON `tbl_Audit_Trail` FOR EACH ROW BEGIN
  IF NEW.`N_Audit_ID` IS NULL OR NEW.`N_Audit_ID` = 0 THEN SET NEW.`N_Audit_ID` = (SELECT IFNULL(MAX(`N_Audit_ID`), 0) + 1 FROM `tbl_Audit_Trail`); END IF;
  SET @scope_identity = NEW.`N_Audit_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Claims_identity` BEFORE INSERT ON `tbl_Claims` FOR EACH ROW BEGIN
  IF NEW.`ClaimID` IS NULL OR NEW.`ClaimID` = 0 THEN SET NEW.`ClaimID` = (SELECT IFNULL(MAX(`ClaimID`), 0) + 1 FROM `tbl_Claims`); END IF;
  SET @scope_identity = NEW.`ClaimID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_Alternate_Location_identity` BEFORE INSERT ON `tbl_Client_Alternate_Location` FOR EACH ROW BEGIN
  IF NEW.`N_ALOC_ID` IS NULL OR NEW.`N_ALOC_ID` = 0 THEN SET NEW.`N_ALOC_ID` = (SELECT IFNULL(MAX(`N_ALOC_ID`), 0) + 1 FROM `tbl_Client_Alternate_Location`); END IF;
  SET @scope_identity = NEW.`N_ALOC_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_Contact_Info_identity` BEFORE INSERT ON `tbl_Client_Contact_Info` FOR EACH ROW BEGIN
  IF NEW.`N_CON_ID` IS NULL OR NEW.`N_CON_ID` = 0 THEN SET NEW.`N_CON_ID` = (SELECT IFNULL(MAX(`N_CON_ID`), 0) + 1 FROM `tbl_Client_Contact_Info`); END IF;
  SET @scope_identity = NEW.`N_CON_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_HealingClassification_identity` BEFORE INSERT ON `tbl_Client_HealingClassification` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_Client_HealingClassification`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_Healing_Hour_identity` BEFORE INSERT ON `tbl_Client_Healing_Hour` FOR EACH ROW BEGIN
  IF NEW.`N_HH_ID` IS NULL OR NEW.`N_HH_ID` = 0 THEN SET NEW.`N_HH_ID` = (SELECT IFNULL(MAX(`N_HH_ID`), 0) + 1 FROM `tbl_Client_Healing_Hour`); END IF;
  SET @scope_identity = NEW.`N_HH_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_Hospital_identity` BEFORE INSERT ON `tbl_Client_Hospital` FOR EACH ROW BEGIN
  IF NEW.`N_CH_ID` IS NULL OR NEW.`N_CH_ID` = 0 THEN SET NEW.`N_CH_ID` = (SELECT IFNULL(MAX(`N_CH_ID`), 0) + 1 FROM `tbl_Client_Hospital`); END IF;
  SET @scope_identity = NEW.`N_CH_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Client_Insurance_Matrix_identity` BEFORE INSERT ON `tbl_Client_Insurance_Matrix` FOR EACH ROW BEGIN
  IF NEW.`N_IM_ID` IS NULL OR NEW.`N_IM_ID` = 0 THEN SET NEW.`N_IM_ID` = (SELECT IFNULL(MAX(`N_IM_ID`), 0) + 1 FROM `tbl_Client_Insurance_Matrix`); END IF;
  SET @scope_identity = NEW.`N_IM_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_EB_ICD_Master_identity` BEFORE INSERT ON `tbl_EB_ICD_Master` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_EB_ICD_Master`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERAs_identity` BEFORE INSERT ON `tbl_Emdeon_ERAs` FOR EACH ROW BEGIN
  IF NEW.`N_ERA_Id` IS NULL OR NEW.`N_ERA_Id` = 0 THEN SET NEW.`N_ERA_Id` = (SELECT IFNULL(MAX(`N_ERA_Id`), 0) + 1 FROM `tbl_Emdeon_ERAs`); END IF;
  SET @scope_identity = NEW.`N_ERA_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Emdeon_ERA_Claims_identity` BEFORE INSERT ON `tbl_Emdeon_ERA_Claims` FOR EACH ROW BEGIN
  IF NEW.`N_ERAClaim_Id` IS NULL OR NEW.`N_ERAClaim_Id` = 0 THEN SET NEW.`N_ERAClaim_Id` = (SELECT IFNULL(MAX(`N_ERAClaim_Id`), 0) + 1 FROM `tbl_Emdeon_ERA_Claims`); END IF;
  SET @scope_identity = NEW.`N_ERAClaim_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_identity` BEFORE INSERT ON `tbl_In_Client` FOR EACH ROW BEGIN
  IF NEW.`N_Client_ID` IS NULL OR NEW.`N_Client_ID` = 0 THEN SET NEW.`N_Client_ID` = (SELECT IFNULL(MAX(`N_Client_ID`), 0) + 1 FROM `tbl_In_Client`); END IF;
  SET @scope_identity = NEW.`N_Client_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Insurance_Matrix_identity` BEFORE INSERT ON `tbl_In_Client_Insurance_Matrix` FOR EACH ROW BEGIN
  IF NEW.`N_IM_ID` IS NULL OR NEW.`N_IM_ID` = 0 THEN SET NEW.`N_IM_ID` = (SELECT IFNULL(MAX(`N_IM_ID`), 0) + 1 FROM `tbl_In_Client_Insurance_Matrix`); END IF;
  SET @scope_identity = NEW.`N_IM_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Pro_Liability_Ins_Carrier_identity` BEFORE INSERT ON `tbl_In_Client_Pro_Liability_Ins_Carrier` FOR EACH ROW BEGIN
  IF NEW.`N_PLI_ID` IS NULL OR NEW.`N_PLI_ID` = 0 THEN SET NEW.`N_PLI_ID` = (SELECT IFNULL(MAX(`N_PLI_ID`), 0) + 1 FROM `tbl_In_Client_Pro_Liability_Ins_Carrier`); END IF;
  SET @scope_identity = NEW.`N_PLI_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_Provider_identity` BEFORE INSERT ON `tbl_In_Client_Provider` FOR EACH ROW BEGIN
  IF NEW.`N_PRO_ID` IS NULL OR NEW.`N_PRO_ID` = 0 THEN SET NEW.`N_PRO_ID` = (SELECT IFNULL(MAX(`N_PRO_ID`), 0) + 1 FROM `tbl_In_Client_Provider`); END IF;
  SET @scope_identity = NEW.`N_PRO_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_ProviderInsurance_identity` BEFORE INSERT ON `tbl_In_Client_ProviderInsurance` FOR EACH ROW BEGIN
  IF NEW.`N_Id` IS NULL OR NEW.`N_Id` = 0 THEN SET NEW.`N_Id` = (SELECT IFNULL(MAX(`N_Id`), 0) + 1 FROM `tbl_In_Client_ProviderInsurance`); END IF;
  SET @scope_identity = NEW.`N_Id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_In_Client_User_identity` BEFORE INSERT ON `tbl_In_Client_User` FOR EACH ROW BEGIN
  IF NEW.`N_CU_ID` IS NULL OR NEW.`N_CU_ID` = 0 THEN SET NEW.`N_CU_ID` = (SELECT IFNULL(MAX(`N_CU_ID`), 0) + 1 FROM `tbl_In_Client_User`); END IF;
  SET @scope_identity = NEW.`N_CU_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Industry_Codes_identity` BEFORE INSERT ON `tbl_Industry_Codes` FOR EACH ROW BEGIN
  IF NEW.`N_Ind_ID` IS NULL OR NEW.`N_Ind_ID` = 0 THEN SET NEW.`N_Ind_ID` = (SELECT IFNULL(MAX(`N_Ind_ID`), 0) + 1 FROM `tbl_Industry_Codes`); END IF;
  SET @scope_identity = NEW.`N_Ind_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Insurance_identity` BEFORE INSERT ON `tbl_Insurance` FOR EACH ROW BEGIN
  IF NEW.`N_Insurance_ID` IS NULL OR NEW.`N_Insurance_ID` = 0 THEN SET NEW.`N_Insurance_ID` = (SELECT IFNULL(MAX(`N_Insurance_ID`), 0) + 1 FROM `tbl_Insurance`); END IF;
  SET @scope_identity = NEW.`N_Insurance_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_LEE_Del_identity` BEFORE INSERT ON `tbl_LEE_Del` FOR EACH ROW BEGIN
  IF NEW.`N_Patient_ID` IS NULL OR NEW.`N_Patient_ID` = 0 THEN SET NEW.`N_Patient_ID` = (SELECT IFNULL(MAX(`N_Patient_ID`), 0) + 1 FROM `tbl_LEE_Del`); END IF;
  SET @scope_identity = NEW.`N_Patient_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Language_identity` BEFORE INSERT ON `tbl_Language` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_Language`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Location_identity` BEFORE INSERT ON `tbl_Location` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_Location`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Medi_Phy_identity` BEFORE INSERT ON `tbl_Medi_Phy` FOR EACH ROW BEGIN
  IF NEW.`MedisoftPhyID` IS NULL OR NEW.`MedisoftPhyID` = 0 THEN SET NEW.`MedisoftPhyID` = (SELECT IFNULL(MAX(`MedisoftPhyID`), 0) + 1 FROM `tbl_Medi_Phy`); END IF;
  SET @scope_identity = NEW.`MedisoftPhyID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_S_identity` BEFORE INSERT ON `tbl_Migration_Copy_S` FOR EACH ROW BEGIN
  IF NEW.`id` IS NULL OR NEW.`id` = 0 THEN SET NEW.`id` = (SELECT IFNULL(MAX(`id`), 0) + 1 FROM `tbl_Migration_Copy_S`); END IF;
  SET @scope_identity = NEW.`id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_P_Relation_identity` BEFORE INSERT ON `tbl_Migration_Copy_P_Relation` FOR EACH ROW BEGIN
  IF NEW.`id` IS NULL OR NEW.`id` = 0 THEN SET NEW.`id` = (SELECT IFNULL(MAX(`id`), 0) + 1 FROM `tbl_Migration_Copy_P_Relation`); END IF;
  SET @scope_identity = NEW.`id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_P_Relation_Case_Num_identity` BEFORE INSERT ON `tbl_Migration_Copy_P_Relation_Case_Num` FOR EACH ROW BEGIN
  IF NEW.`id` IS NULL OR NEW.`id` = 0 THEN SET NEW.`id` = (SELECT IFNULL(MAX(`id`), 0) + 1 FROM `tbl_Migration_Copy_P_Relation_Case_Num`); END IF;
  SET @scope_identity = NEW.`id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Copy_T_identity` BEFORE INSERT ON `tbl_Migration_Copy_T` FOR EACH ROW BEGIN
  IF NEW.`id` IS NULL OR NEW.`id` = 0 THEN SET NEW.`id` = (SELECT IFNULL(MAX(`id`), 0) + 1 FROM `tbl_Migration_Copy_T`); END IF;
  SET @scope_identity = NEW.`id`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Migration_Summary_identity` BEFORE INSERT ON `tbl_Migration_Summary` FOR EACH ROW BEGIN
  IF NEW.`ID` IS NULL OR NEW.`ID` = 0 THEN SET NEW.`ID` = (SELECT IFNULL(MAX(`ID`), 0) + 1 FROM `tbl_Migration_Summary`); END IF;
  SET @scope_identity = NEW.`ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Module_Master_identity` BEFORE INSERT ON `tbl_Module_Master` FOR EACH ROW BEGIN
  IF NEW.`TI_Module_ID` IS NULL OR NEW.`TI_Module_ID` = 0 THEN SET NEW.`TI_Module_ID` = (SELECT IFNULL(MAX(`TI_Module_ID`), 0) + 1 FROM `tbl_Module_Master`); END IF;
  SET @scope_identity = NEW.`TI_Module_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_New_User_identity` BEFORE INSERT ON `tbl_New_User` FOR EACH ROW BEGIN
  IF NEW.`N_Req_Num` IS NULL OR NEW.`N_Req_Num` = 0 THEN SET NEW.`N_Req_Num` = (SELECT IFNULL(MAX(`N_Req_Num`), 0) + 1 FROM `tbl_New_User`); END IF;
  SET @scope_identity = NEW.`N_Req_Num`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Options_identity` BEFORE INSERT ON `tbl_Options` FOR EACH ROW BEGIN
  IF NEW.`N_OP_ID` IS NULL OR NEW.`N_OP_ID` = 0 THEN SET NEW.`N_OP_ID` = (SELECT IFNULL(MAX(`N_OP_ID`), 0) + 1 FROM `tbl_Options`); END IF;
  SET @scope_identity = NEW.`N_OP_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_identity` BEFORE INSERT ON `tbl_Patient` FOR EACH ROW BEGIN
  IF NEW.`N_Patient_ID` IS NULL OR NEW.`N_Patient_ID` = 0 THEN SET NEW.`N_Patient_ID` = (SELECT IFNULL(MAX(`N_Patient_ID`), 0) + 1 FROM `tbl_Patient`); END IF;
  SET @scope_identity = NEW.`N_Patient_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Demographics_identity` BEFORE INSERT ON `tbl_Patient_Demographics` FOR EACH ROW BEGIN
  IF NEW.`N_Patient_ID` IS NULL OR NEW.`N_Patient_ID` = 0 THEN SET NEW.`N_Patient_ID` = (SELECT IFNULL(MAX(`N_Patient_ID`), 0) + 1 FROM `tbl_Patient_Demographics`); END IF;
  SET @scope_identity = NEW.`N_Patient_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Doc_Attachments_identity` BEFORE INSERT ON `tbl_Patient_Doc_Attachments` FOR EACH ROW BEGIN
  IF NEW.`N_Doc_ID` IS NULL OR NEW.`N_Doc_ID` = 0 THEN SET NEW.`N_Doc_ID` = (SELECT IFNULL(MAX(`N_Doc_ID`), 0) + 1 FROM `tbl_Patient_Doc_Attachments`); END IF;
  SET @scope_identity = NEW.`N_Doc_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Emergency_Contact_Person_identity` BEFORE INSERT ON `tbl_Patient_Emergency_Contact_Person` FOR EACH ROW BEGIN
  IF NEW.`N_EMG_ID` IS NULL OR NEW.`N_EMG_ID` = 0 THEN SET NEW.`N_EMG_ID` = (SELECT IFNULL(MAX(`N_EMG_ID`), 0) + 1 FROM `tbl_Patient_Emergency_Contact_Person`); END IF;
  SET @scope_identity = NEW.`N_EMG_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Employer_Details_identity` BEFORE INSERT ON `tbl_Patient_Employer_Details` FOR EACH ROW BEGIN
  IF NEW.`N_EMP_ID` IS NULL OR NEW.`N_EMP_ID` = 0 THEN SET NEW.`N_EMP_ID` = (SELECT IFNULL(MAX(`N_EMP_ID`), 0) + 1 FROM `tbl_Patient_Employer_Details`); END IF;
  SET @scope_identity = NEW.`N_EMP_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Insurance_Info_identity` BEFORE INSERT ON `tbl_Patient_Insurance_Info` FOR EACH ROW BEGIN
  IF NEW.`N_INS_ID` IS NULL OR NEW.`N_INS_ID` = 0 THEN SET NEW.`N_INS_ID` = (SELECT IFNULL(MAX(`N_INS_ID`), 0) + 1 FROM `tbl_Patient_Insurance_Info`); END IF;
  SET @scope_identity = NEW.`N_INS_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Other_Provider_Info_identity` BEFORE INSERT ON `tbl_Patient_Other_Provider_Info` FOR EACH ROW BEGIN
  IF NEW.`N_PRO_ID` IS NULL OR NEW.`N_PRO_ID` = 0 THEN SET NEW.`N_PRO_ID` = (SELECT IFNULL(MAX(`N_PRO_ID`), 0) + 1 FROM `tbl_Patient_Other_Provider_Info`); END IF;
  SET @scope_identity = NEW.`N_PRO_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_PCP_Info_identity` BEFORE INSERT ON `tbl_Patient_PCP_Info` FOR EACH ROW BEGIN
  IF NEW.`N_PCP_ID` IS NULL OR NEW.`N_PCP_ID` = 0 THEN SET NEW.`N_PCP_ID` = (SELECT IFNULL(MAX(`N_PCP_ID`), 0) + 1 FROM `tbl_Patient_PCP_Info`); END IF;
  SET @scope_identity = NEW.`N_PCP_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_ProjectMaster_identity` BEFORE INSERT ON `tbl_ProjectMaster` FOR EACH ROW BEGIN
  IF NEW.`VC_PID` IS NULL OR NEW.`VC_PID` = 0 THEN SET NEW.`VC_PID` = (SELECT IFNULL(MAX(`VC_PID`), 0) + 1 FROM `tbl_ProjectMaster`); END IF;
  SET @scope_identity = NEW.`VC_PID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Task_Assigner_identity` BEFORE INSERT ON `tbl_Task_Assigner` FOR EACH ROW BEGIN
  IF NEW.`N_TaskID` IS NULL OR NEW.`N_TaskID` = 0 THEN SET NEW.`N_TaskID` = (SELECT IFNULL(MAX(`N_TaskID`), 0) + 1 FROM `tbl_Task_Assigner`); END IF;
  SET @scope_identity = NEW.`N_TaskID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Transactions_identity` BEFORE INSERT ON `tbl_Transactions` FOR EACH ROW BEGIN
  IF NEW.`TransactionID` IS NULL OR NEW.`TransactionID` = 0 THEN SET NEW.`TransactionID` = (SELECT IFNULL(MAX(`TransactionID`), 0) + 1 FROM `tbl_Transactions`); END IF;
  SET @scope_identity = NEW.`TransactionID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Transactions_Comment_identity` BEFORE INSERT ON `tbl_Transactions_Comment` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_Transactions_Comment`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_Patient_Account_identity` BEFORE INSERT ON `tbl_Patient_Account` FOR EACH ROW BEGIN
  IF NEW.`N_PatientAccount_ID` IS NULL OR NEW.`N_PatientAccount_ID` = 0 THEN SET NEW.`N_PatientAccount_ID` = (SELECT IFNULL(MAX(`N_PatientAccount_ID`), 0) + 1 FROM `tbl_Patient_Account`); END IF;
  SET @scope_identity = NEW.`N_PatientAccount_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_User_System_identity` BEFORE INSERT ON `tbl_User_System` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_User_System`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_User_Temp_identity` BEFORE INSERT ON `tbl_User_Temp` FOR EACH ROW BEGIN
  IF NEW.`N_ID` IS NULL OR NEW.`N_ID` = 0 THEN SET NEW.`N_ID` = (SELECT IFNULL(MAX(`N_ID`), 0) + 1 FROM `tbl_User_Temp`); END IF;
  SET @scope_identity = NEW.`N_ID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_VisitBillingCodes_identity` BEFORE INSERT ON `tbl_VisitBillingCodes` FOR EACH ROW BEGIN
  IF NEW.`VisitBillingCodeID` IS NULL OR NEW.`VisitBillingCodeID` = 0 THEN SET NEW.`VisitBillingCodeID` = (SELECT IFNULL(MAX(`VisitBillingCodeID`), 0) + 1 FROM `tbl_VisitBillingCodes`); END IF;
  SET @scope_identity = NEW.`VisitBillingCodeID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_VisitBillingDiagnoses_identity` BEFORE INSERT ON `tbl_VisitBillingDiagnoses` FOR EACH ROW BEGIN
  IF NEW.`CPTCodeDiagnosisID` IS NULL OR NEW.`CPTCodeDiagnosisID` = 0 THEN SET NEW.`CPTCodeDiagnosisID` = (SELECT IFNULL(MAX(`CPTCodeDiagnosisID`), 0) + 1 FROM `tbl_VisitBillingDiagnoses`); END IF;
  SET @scope_identity = NEW.`CPTCodeDiagnosisID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_VisitBillingModifiers_identity` BEFORE INSERT ON `tbl_VisitBillingModifiers` FOR EACH ROW BEGIN
  IF NEW.`VisitBillingModifierID` IS NULL OR NEW.`VisitBillingModifierID` = 0 THEN SET NEW.`VisitBillingModifierID` = (SELECT IFNULL(MAX(`VisitBillingModifierID`), 0) + 1 FROM `tbl_VisitBillingModifiers`); END IF;
  SET @scope_identity = NEW.`VisitBillingModifierID`;
END//
CREATE TRIGGER IF NOT EXISTS `tbl_WorkOrder_identity` BEFORE INSERT ON `tbl_WorkOrder` FOR EACH ROW BEGIN
  IF NEW.`WorkOrderID` IS NULL OR NEW.`WorkOrderID` = 0 THEN SET NEW.`WorkOrderID` = (SELECT IFNULL(MAX(`WorkOrderID`), 0) + 1 FROM `tbl_WorkOrder`); END IF;
  SET @scope_identity = NEW.`WorkOrderID`;
END//
DELIMITER ;
