namespace ERAReader.DAL.DataAccess
{
    using System.Data.Linq;
    using System.Data.Linq.Mapping;
    using System.Linq.Expressions;
    using System.Reflection;
    using System;


	public partial class DBDataContext : System.Data.Linq.DataContext
	{
		
		#region Methods

		[Function(Name="dbo.prc_I_tbl_Patient_Statement")]
		public int prc_I_tbl_Patient_Statement([Parameter(Name="N_Patient_Statement", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_Statement, [Parameter(Name="N_Patient_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_IDF, [Parameter(Name="VC_Patient_log_Num", DbType="VarChar(50)")] string vC_Patient_log_Num, [Parameter(Name="VC_Patient_Insurance_Name", DbType="VarChar(50)")] string vC_Patient_Insurance_Name, [Parameter(Name="SDT_Date_Of_Service", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Date_Of_Service, [Parameter(Name="N_Reason_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Reason_IDF, [Parameter(Name="N_Amount_Original", DbType="Decimal(18,2)")] System.Nullable<decimal> n_Amount_Original, [Parameter(Name="N_Amount_Additional", DbType="Decimal(18,2)")] System.Nullable<decimal> n_Amount_Additional, [Parameter(Name="N_Amount_Received", DbType="Decimal(18,2)")] System.Nullable<decimal> n_Amount_Received, [Parameter(Name="N_Amount_Adjusted", DbType="Decimal(18,2)")] System.Nullable<decimal> n_Amount_Adjusted, [Parameter(Name="N_Amount_Outstanding", DbType="Decimal(18,2)")] System.Nullable<decimal> n_Amount_Outstanding, [Parameter(Name="SDT_Statement_Date", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Statement_Date, [Parameter(Name="SDT_Mail_Date_1", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Mail_Date_1, [Parameter(Name="SDT_Mail_Date_2", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Mail_Date_2, [Parameter(Name="SDT_Mail_Date_3", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Mail_Date_3)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Patient_Statement, n_Patient_IDF, vC_Patient_log_Num, vC_Patient_Insurance_Name, sDT_Date_Of_Service, n_Reason_IDF, n_Amount_Original, n_Amount_Additional, n_Amount_Received, n_Amount_Adjusted, n_Amount_Outstanding, sDT_Statement_Date, sDT_Mail_Date_1, sDT_Mail_Date_2, sDT_Mail_Date_3);
			return ((int)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_tbl_Saved_Search")]
		public int prc_I_tbl_Saved_Search([Parameter(DbType="VarChar(10)")] string mode, [Parameter(Name="VC_User_Login_IDF", DbType="VarChar(20)")] string vC_User_Login_IDF, [Parameter(Name="TI_Module_IDF", DbType="TinyInt")] System.Nullable<byte> tI_Module_IDF, [Parameter(Name="SDT_Saved_Search_Creation_Date", DbType="DateTime")] System.Nullable<System.DateTime> sDT_Saved_Search_Creation_Date, [Parameter(Name="VC_Saved_Search_Name", DbType="VarChar(100)")] string vC_Saved_Search_Name, [Parameter(Name="B_Saved_Search_Is_Public", DbType="Bit")] System.Nullable<bool> b_Saved_Search_Is_Public, [Parameter(Name="VC_Saved_Search_Desc", DbType="VarChar(250)")] string vC_Saved_Search_Desc, [Parameter(Name="ID", DbType="VarChar(10)")] string iD, [Parameter(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [Parameter(Name="Return", DbType="Int")] ref System.Nullable<int> @return)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), mode, vC_User_Login_IDF, tI_Module_IDF, sDT_Saved_Search_Creation_Date, vC_Saved_Search_Name, b_Saved_Search_Is_Public, vC_Saved_Search_Desc, iD, n_Client_IDF, @return);
			@return = ((System.Nullable<int>)(result.GetParameterValue(9)));
			return ((int)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_tbl_User_Privileges")]
		public int prc_I_tbl_User_Privileges([Parameter(Name="N_IDF", DbType="Int")] System.Nullable<int> n_IDF, [Parameter(DbType="VarChar(50)")] string xmlSchemaUP, [Parameter(DbType="Int")] System.Nullable<int> xmlMapUP, [Parameter(DbType="VarChar(6000)")] string xmlDocUP)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_IDF, xmlSchemaUP, xmlMapUP, xmlDocUP);
			return ((int)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_tbl_User_System")]
		public int prc_I_tbl_User_System([Parameter(DbType="VarChar(2)")] string need, [Parameter(Name="N_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_ID, [Parameter(Name="VC_User_Login_ID", DbType="VarChar(50)")] string vC_User_Login_ID, [Parameter(Name="VC_Client_Code", DbType="VarChar(50)")] string vC_Client_Code, [Parameter(Name="VC_Registry_Code", DbType="VarChar(50)")] string vC_Registry_Code, [Parameter(Name="Return", DbType="Int")] ref System.Nullable<int> @return)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, n_ID, vC_User_Login_ID, vC_Client_Code, vC_Registry_Code, @return);
			@return = ((System.Nullable<int>)(result.GetParameterValue(5)));
			return ((int)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_tbl_User_Temp")]
		public int prc_I_tbl_User_Temp([Parameter(Name="N_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_ID, [Parameter(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID, [Parameter(Name="VC_UID", DbType="VarChar(50)")] string vC_UID, [Parameter(Name="VC_PWD", DbType="VarChar(200)")] string vC_PWD, [Parameter(Name="Return", DbType="Int")] ref System.Nullable<int> @return)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_ID, n_Client_ID, vC_UID, vC_PWD, @return);
			@return = ((System.Nullable<int>)(result.GetParameterValue(4)));
			return ((int)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_U_D_tbl_CPT")]
		public int prc_I_U_D_tbl_CPT([Parameter(DbType="VarChar(2)")] string need, [Parameter(Name="N_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_ID, [Parameter(Name="VC_Code", DbType="VarChar(50)")] string vC_Code, [Parameter(Name="VC_Desc", DbType="VarChar(500)")] string vC_Desc, [Parameter(Name="VC_Full_Desc", DbType="VarChar(6000)")] string vC_Full_Desc)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, n_ID, vC_Code, vC_Desc, vC_Full_Desc);
			return ((int)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_U_D_tbl_ICD")]
		public int prc_I_U_D_tbl_ICD([Parameter(DbType="VarChar(2)")] string need, [Parameter(Name="N_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_ID, [Parameter(Name="VC_Code", DbType="VarChar(50)")] string vC_Code, [Parameter(Name="VC_Desc", DbType="VarChar(500)")] string vC_Desc, [Parameter(Name="VC_Full_Desc", DbType="VarChar(6000)")] string vC_Full_Desc)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, n_ID, vC_Code, vC_Desc, vC_Full_Desc);
			return ((int)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_U_S_D_tbl_Company_Master")]
		public ISingleResult<prc_I_U_S_D_tbl_Company_MasterResult> prc_I_U_S_D_tbl_Company_Master([Parameter(DbType="VarChar(2)")] string need, [Parameter(DbType="VarChar(5)")] string type, [Parameter(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [Parameter(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [Parameter(Name="N_Company_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Company_ID, [Parameter(Name="N_Company_Random_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Company_Random_ID, [Parameter(Name="VC_Company_Name", DbType="VarChar(50)")] string vC_Company_Name, [Parameter(Name="VC_Company_Address1", DbType="VarChar(50)")] string vC_Company_Address1, [Parameter(Name="VC_Company_Address2", DbType="VarChar(50)")] string vC_Company_Address2, [Parameter(Name="VC_Company_City", DbType="VarChar(50)")] string vC_Company_City, [Parameter(Name="VC_Company_Country", DbType="VarChar(50)")] string vC_Company_Country, [Parameter(Name="VC_Company_State", DbType="VarChar(50)")] string vC_Company_State, [Parameter(Name="VC_Company_Zip_Code", DbType="VarChar(15)")] string vC_Company_Zip_Code, [Parameter(Name="VC_Company_Logo", DbType="Image")] System.Data.Linq.Binary vC_Company_Logo, [Parameter(Name="VC_Primary_Contact_Salutation", DbType="VarChar(10)")] string vC_Primary_Contact_Salutation, [Parameter(Name="VC_Primary_Contact_First_Name", DbType="VarChar(50)")] string vC_Primary_Contact_First_Name, [Parameter(Name="VC_Primary_Contact_Initial", DbType="VarChar(10)")] string vC_Primary_Contact_Initial, [Parameter(Name="VC_Primary_Contact_Last_Name", DbType="VarChar(50)")] string vC_Primary_Contact_Last_Name, [Parameter(Name="VC_Primary_Contact_Nick_Name", DbType="VarChar(30)")] string vC_Primary_Contact_Nick_Name, [Parameter(Name="VC_Primary_Contact_Phone_Num", DbType="VarChar(35)")] string vC_Primary_Contact_Phone_Num, [Parameter(Name="VC_Primary_Contact_Cell_Num", DbType="VarChar(35)")] string vC_Primary_Contact_Cell_Num, [Parameter(Name="VC_Primary_Contact_Email_ID", DbType="VarChar(75)")] string vC_Primary_Contact_Email_ID, [Parameter(Name="VC_Primary_Contact_Role", DbType="VarChar(50)")] string vC_Primary_Contact_Role, [Parameter(Name="VC_Secondary_Contact_Salutation", DbType="VarChar(10)")] string vC_Secondary_Contact_Salutation, [Parameter(Name="VC_Secondary_Contact_First_Name", DbType="VarChar(50)")] string vC_Secondary_Contact_First_Name, [Parameter(Name="VC_Secondary_Contact_Initial", DbType="VarChar(10)")] string vC_Secondary_Contact_Initial, [Parameter(Name="VC_Secondary_Contact_Last_Name", DbType="VarChar(50)")] string vC_Secondary_Contact_Last_Name, [Parameter(Name="VC_Secondary_Contact_Nick_Name", DbType="VarChar(30)")] string vC_Secondary_Contact_Nick_Name, [Parameter(Name="VC_Secondary_Contact_Phone_Num", DbType="VarChar(35)")] string vC_Secondary_Contact_Phone_Num, [Parameter(Name="VC_Secondary_Contact_Cell_Num", DbType="VarChar(35)")] string vC_Secondary_Contact_Cell_Num, [Parameter(Name="VC_Secondary_Contact_Email_ID", DbType="VarChar(75)")] string vC_Secondary_Contact_Email_ID, [Parameter(Name="VC_Secondary_Contact_Role", DbType="VarChar(50)")] string vC_Secondary_Contact_Role, [Parameter(Name="N_Company_Level", DbType="TinyInt")] System.Nullable<byte> n_Company_Level, [Parameter(Name="VC_Company_ID", DbType="VarChar(1000)")] string vC_Company_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_Company_ID, n_Company_Random_ID, vC_Company_Name, vC_Company_Address1, vC_Company_Address2, vC_Company_City, vC_Company_Country, vC_Company_State, vC_Company_Zip_Code, vC_Company_Logo, vC_Primary_Contact_Salutation, vC_Primary_Contact_First_Name, vC_Primary_Contact_Initial, vC_Primary_Contact_Last_Name, vC_Primary_Contact_Nick_Name, vC_Primary_Contact_Phone_Num, vC_Primary_Contact_Cell_Num, vC_Primary_Contact_Email_ID, vC_Primary_Contact_Role, vC_Secondary_Contact_Salutation, vC_Secondary_Contact_First_Name, vC_Secondary_Contact_Initial, vC_Secondary_Contact_Last_Name, vC_Secondary_Contact_Nick_Name, vC_Secondary_Contact_Phone_Num, vC_Secondary_Contact_Cell_Num, vC_Secondary_Contact_Email_ID, vC_Secondary_Contact_Role, n_Company_Level, vC_Company_ID);
			return ((ISingleResult<prc_I_U_S_D_tbl_Company_MasterResult>)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_U_S_D_tbl_Insurance")]
		public ISingleResult<prc_I_U_S_D_tbl_InsuranceResult> prc_I_U_S_D_tbl_Insurance([Parameter(DbType="VarChar(2)")] string need, [Parameter(DbType="VarChar(5)")] string type, [Parameter(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [Parameter(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [Parameter(Name="N_Insurance_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Insurance_ID, [Parameter(Name="VC_Insurance_Company_Name", DbType="VarChar(200)")] string vC_Insurance_Company_Name, [Parameter(Name="VC_Insurance_ID", DbType="VarChar(1000)")] string vC_Insurance_ID, [Parameter(Name="VC_Insurance_Address1", DbType="VarChar(50)")] string vC_Insurance_Address1, [Parameter(Name="VC_Insurance_Address2", DbType="VarChar(50)")] string vC_Insurance_Address2, [Parameter(Name="VC_Insurance_City", DbType="VarChar(35)")] string vC_Insurance_City, [Parameter(Name="VC_Insurance_State", DbType="VarChar(35)")] string vC_Insurance_State, [Parameter(Name="VC_Insurance_Zip_Code", DbType="VarChar(10)")] string vC_Insurance_Zip_Code, [Parameter(Name="VC_Insurance_Country", DbType="VarChar(30)")] string vC_Insurance_Country, [Parameter(Name="VC_Insurance_Phone", DbType="VarChar(20)")] string vC_Insurance_Phone, [Parameter(Name="VC_Insurance_Fax", DbType="VarChar(20)")] string vC_Insurance_Fax, [Parameter(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_Insurance_ID, vC_Insurance_Company_Name, vC_Insurance_ID, vC_Insurance_Address1, vC_Insurance_Address2, vC_Insurance_City, vC_Insurance_State, vC_Insurance_Zip_Code, vC_Insurance_Country, vC_Insurance_Phone, vC_Insurance_Fax, orderby);
			return ((ISingleResult<prc_I_U_S_D_tbl_InsuranceResult>)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_U_S_D_tbl_Reason_Codes")]
		public ISingleResult<prc_I_U_S_D_tbl_Reason_CodesResult> prc_I_U_S_D_tbl_Reason_Codes([Parameter(DbType="VarChar(2)")] string need, [Parameter(DbType="VarChar(5)")] string type, [Parameter(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [Parameter(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [Parameter(Name="N_Reason_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Reason_ID, [Parameter(Name="VC_Reason_Code", DbType="VarChar(10)")] string vC_Reason_Code, [Parameter(Name="VC_Reason_ID", DbType="VarChar(1000)")] string vC_Reason_ID, [Parameter(Name="VC_Reason_Description", DbType="VarChar(100)")] string vC_Reason_Description, [Parameter(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_Reason_ID, vC_Reason_Code, vC_Reason_ID, vC_Reason_Description, orderby);
			return ((ISingleResult<prc_I_U_S_D_tbl_Reason_CodesResult>)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_U_S_D_tbl_User")]
		public ISingleResult<prc_I_U_S_D_tbl_UserResult> prc_I_U_S_D_tbl_User([Parameter(DbType="VarChar(2)")] string need, [Parameter(DbType="VarChar(5)")] string type, [Parameter(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [Parameter(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [Parameter(Name="VC_User_Login_ID", DbType="VarChar(20)")] string vC_User_Login_ID, [Parameter(Name="VC_User_Password", DbType="VarChar(100)")] string vC_User_Password, [Parameter(Name="N_Company_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Company_IDF, [Parameter(Name="VC_User_First_Name", DbType="VarChar(35)")] string vC_User_First_Name, [Parameter(Name="VC_User_Last_Name", DbType="VarChar(35)")] string vC_User_Last_Name, [Parameter(Name="VC_User_Email_Id", DbType="VarChar(75)")] string vC_User_Email_Id, [Parameter(Name="VC_User_Phone_Num", DbType="VarChar(35)")] string vC_User_Phone_Num, [Parameter(Name="VC_User_Cell_Num", DbType="VarChar(35)")] string vC_User_Cell_Num, [Parameter(Name="VC_User_Fax_Num", DbType="VarChar(35)")] string vC_User_Fax_Num, [Parameter(Name="VC_User_Level", DbType="VarChar(10)")] string vC_User_Level, [Parameter(Name="VC_User_IP_Address", DbType="VarChar(15)")] string vC_User_IP_Address)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, vC_User_Login_ID, vC_User_Password, n_Company_IDF, vC_User_First_Name, vC_User_Last_Name, vC_User_Email_Id, vC_User_Phone_Num, vC_User_Cell_Num, vC_User_Fax_Num, vC_User_Level, vC_User_IP_Address);
			return ((ISingleResult<prc_I_U_S_D_tbl_UserResult>)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_U_S_D_tbl_User_System_Info")]
		public ISingleResult<prc_I_U_S_D_tbl_User_System_InfoResult> prc_I_U_S_D_tbl_User_System_Info([Parameter(DbType="VarChar(2)")] string need, [Parameter(DbType="VarChar(5)")] string type, [Parameter(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [Parameter(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [Parameter(Name="VC_User_Login_IDF", DbType="VarChar(20)")] string vC_User_Login_IDF, [Parameter(Name="VC_User_ComputerName", DbType="VarChar(200)")] string vC_User_ComputerName, [Parameter(Name="VC_User_UserDomain", DbType="VarChar(200)")] string vC_User_UserDomain, [Parameter(Name="VC_User_UserName", DbType="VarChar(200)")] string vC_User_UserName)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, vC_User_Login_IDF, vC_User_ComputerName, vC_User_UserDomain, vC_User_UserName);
			return ((ISingleResult<prc_I_U_S_D_tbl_User_System_InfoResult>)(result.ReturnValue));
		}
		
		[Function(Name="dbo.prc_I_U_tbl_User_Master")]
		public int prc_I_U_tbl_User_Master([Parameter(DbType="VarChar(2)")] string need, [Parameter(Name="N_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_ID, [Parameter(Name="VC_Work_Group", DbType="VarChar(50)")] string vC_Work_Group, [Parameter(Name="VC_Code", DbType="VarChar(50)")] string vC_Code, [Parameter(Name="VC_Last_Name", DbType="VarChar(50)")] string vC_Last_Name, [Parameter(Name="VC_First_Name", DbType="VarChar(50)")] string vC_First_Name, [Parameter(Name="VC_Middle_Name", DbType="VarChar(50)")] string vC_Middle_Name, [Parameter(Name="VC_Login_ID", DbType="VarChar(50)")] string vC_Login_ID, [Parameter(Name="VC_Password", DbType="VarChar(200)")] string vC_Password, [Parameter(Name="VC_Question", DbType="VarChar(200)")] string vC_Question, [Parameter(Name="VC_Answer", DbType="VarChar(100)")] string vC_Answer, [Parameter(Name="VC_Designation", DbType="VarChar(100)")] string vC_Designation, [Parameter(Name="VC_Phone", DbType="VarChar(20)")] string vC_Phone, [Parameter(Name="VC_Fax", DbType="VarChar(20)")] string vC_Fax, [Parameter(Name="VC_Email", DbType="VarChar(100)")] string vC_Email, [Parameter(Name="VC_Remark", DbType="VarChar(200)")] string vC_Remark, [Parameter(Name="B_Is_Admin", DbType="Bit")] System.Nullable<bool> b_Is_Admin, [Parameter(Name="B_Is_Active", DbType="Bit")] System.Nullable<bool> b_Is_Active, [Parameter(Name="Return", DbType="Int")] ref System.Nullable<int> @return)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, n_ID, vC_Work_Group, vC_Code, vC_Last_Name, vC_First_Name, vC_Middle_Name, vC_Login_ID, vC_Password, vC_Question, vC_Answer, vC_Designation, vC_Phone, vC_Fax, vC_Email, vC_Remark, b_Is_Admin, b_Is_Active, @return);
			@return = ((System.Nullable<int>)(result.GetParameterValue(18)));
			return ((int)(result.ReturnValue));
		}
		#endregion
	}
}
#pragma warning restore 1591
