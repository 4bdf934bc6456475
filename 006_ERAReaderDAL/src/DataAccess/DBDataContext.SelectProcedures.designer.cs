#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Reflection;
	using System.Linq.Expressions;
	using System;

	public partial class DBDataContext : System.Data.Linq.DataContext
	{
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient_Appointment_Healing_Detail")]
		public ISingleResult<prc_S_tbl_Patient_Appointment_Healing_DetailResult> prc_S_tbl_Patient_Appointment_Healing_Detail([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Patient_ID);
			return ((ISingleResult<prc_S_tbl_Patient_Appointment_Healing_DetailResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient_Appointment_Patient")]
		public ISingleResult<prc_S_tbl_Patient_Appointment_PatientResult> prc_S_tbl_Patient_Appointment_Patient([global::System.Data.Linq.Mapping.ParameterAttribute(Name="SDT_Patient_App_Date", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Patient_App_Date, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_IDF", DbType="Int")] System.Nullable<int> n_Patient_IDF)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), sDT_Patient_App_Date, n_Patient_IDF);
			return ((ISingleResult<prc_S_tbl_Patient_Appointment_PatientResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient_Childs")]
		public ISingleResult<prc_S_tbl_Patient_ChildsResult> prc_S_tbl_Patient_Childs([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Type", DbType="VarChar(2)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), type, n_Patient_ID);
			return ((ISingleResult<prc_S_tbl_Patient_ChildsResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient_Demographics")]
		public ISingleResult<prc_S_tbl_Patient_DemographicsResult> prc_S_tbl_Patient_Demographics([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Patient_ID", DbType="VarChar(1000)")] string vC_Patient_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_Patient_ID, vC_Patient_ID, where, orderby);
			return ((ISingleResult<prc_S_tbl_Patient_DemographicsResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient_List")]
		public int prc_S_tbl_Patient_List([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Patient_ID", DbType="VarChar(1000)")] string vC_Patient_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_ID, need, type, n_RecCount, n_PageNo, n_Patient_ID, vC_Patient_ID, where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient_Search")]
		public int prc_S_tbl_Patient_Search([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(1000)")] string where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Mode", DbType="VarChar(10)")] string mode)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_IDF, where, mode);
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_User_Login")]
		public ISingleResult<prc_S_tbl_User_LoginResult> prc_S_tbl_User_Login([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Company_Random_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Company_Random_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_Login_ID", DbType="VarChar(20)")] string vC_User_Login_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_Password", DbType="VarChar(100)")] string vC_User_Password)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Company_Random_ID, vC_User_Login_ID, vC_User_Password);
			return ((ISingleResult<prc_S_tbl_User_LoginResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_User_Login_Detail")]
		public ISingleResult<prc_S_tbl_User_Login_DetailResult> prc_S_tbl_User_Login_Detail([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_Login_ID", DbType="VarChar(20)")] string vC_User_Login_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_Password", DbType="VarChar(100)")] string vC_User_Password)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_Login_ID, vC_User_Password);
			return ((ISingleResult<prc_S_tbl_User_Login_DetailResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_User_Master_List")]
		public ISingleResult<prc_S_tbl_User_Master_ListResult> prc_S_tbl_User_Master_List([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_UID", DbType="VarChar(50)")] string vC_UID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_ID, where, orderby, vC_UID);
			return ((ISingleResult<prc_S_tbl_User_Master_ListResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_User_Privileges_tbl_Module_Master")]
		public ISingleResult<prc_S_tbl_User_Privileges_tbl_Module_MasterResult> prc_S_tbl_User_Privileges_tbl_Module_Master([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_IDF)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_IDF);
			return ((ISingleResult<prc_S_tbl_User_Privileges_tbl_Module_MasterResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_User_System")]
		public ISingleResult<prc_S_tbl_User_SystemResult> prc_S_tbl_User_System([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_Login_ID", DbType="VarChar(50)")] string vC_User_Login_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Client_Code", DbType="VarChar(50)")] string vC_Client_Code, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Registry_Code", DbType="VarChar(50)")] string vC_Registry_Code)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_Login_ID, vC_Client_Code, vC_Registry_Code);
			return ((ISingleResult<prc_S_tbl_User_SystemResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_User_Temp_List")]
		public int prc_S_tbl_User_Temp_List([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Patient_ID", DbType="VarChar(1000)")] string vC_Patient_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_ID, need, type, n_RecCount, n_PageNo, n_ID, vC_Patient_ID, where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_VW_Saved_Search_List")]
		public int prc_S_VW_Saved_Search_List([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Patient_ID", DbType="VarChar(1000)")] string vC_Patient_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_Client_IDF, vC_Patient_ID, where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_VW_User_Master_Login")]
		public ISingleResult<prc_S_VW_User_Master_LoginResult> prc_S_VW_User_Master_Login([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_AX_Client_ID", DbType="VarChar(50)")] string vC_AX_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_UID", DbType="VarChar(50)")] string vC_UID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_PWD", DbType="VarChar(1000)")] string vC_PWD)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_AX_Client_ID, vC_UID, vC_PWD);
			return ((ISingleResult<prc_S_VW_User_Master_LoginResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Select_271")]
		public ISingleResult<prc_Select_271Result> prc_Select_271([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Type", DbType="VarChar(50)")] string type)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_ID, type);
			return ((ISingleResult<prc_Select_271Result>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Select_271_Dept_REF")]
		public ISingleResult<prc_Select_271_Dept_REFResult> prc_Select_271_Dept_REF([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_ID);
			return ((ISingleResult<prc_Select_271_Dept_REFResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Select_271_EB01")]
		public ISingleResult<prc_Select_271_EB01Result> prc_Select_271_EB01([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Type", DbType="VarChar(50)")] string type)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_ID, type);
			return ((ISingleResult<prc_Select_271_EB01Result>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Select_271_LS")]
		public ISingleResult<prc_Select_271_LSResult> prc_Select_271_LS([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_ID);
			return ((ISingleResult<prc_Select_271_LSResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Select_271_Sub_REF")]
		public ISingleResult<prc_Select_271_Sub_REFResult> prc_Select_271_Sub_REF([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_ID);
			return ((ISingleResult<prc_Select_271_Sub_REFResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Select_Client_Resource")]
		public ISingleResult<prc_Select_Client_ResourceResult> prc_Select_Client_Resource()
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())));
			return ((ISingleResult<prc_Select_Client_ResourceResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_truncate_271_Temp")]
		public int prc_truncate_271_Temp()
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())));
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_U_tbl_Client")]
		public int prc_U_tbl_Client([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Client_Name", DbType="VarChar(50)")] string vC_Client_Name, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_DBA", DbType="VarChar(50)")] string vC_DBA, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Ind_Code_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Ind_Code_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Entity_Type", DbType="VarChar(50)")] string vC_Entity_Type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Speciality_Taxonomy", DbType="VarChar(5000)")] string vC_Speciality_Taxonomy, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Address_1", DbType="VarChar(75)")] string vC_Address_1, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Address_2", DbType="VarChar(75)")] string vC_Address_2, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Country", DbType="VarChar(30)")] string vC_Country, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Zip_Code", DbType="VarChar(10)")] string vC_Zip_Code, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_State", DbType="VarChar(30)")] string vC_State, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_City", DbType="VarChar(50)")] string vC_City, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone1", DbType="VarChar(20)")] string vC_Phone1, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone_Type1", DbType="VarChar(15)")] string vC_Phone_Type1, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone2", DbType="VarChar(20)")] string vC_Phone2, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone_Type2", DbType="VarChar(15)")] string vC_Phone_Type2, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone3", DbType="VarChar(20)")] string vC_Phone3, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone_Type3", DbType="VarChar(15)")] string vC_Phone_Type3, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Fax", DbType="VarChar(20)")] string vC_Fax, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="B_Is_Chart_Auto", DbType="Bit")] System.Nullable<bool> b_Is_Chart_Auto, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_NPI", DbType="VarChar(50)")] string vC_NPI, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Tax_ID", DbType="VarChar(50)")] string vC_Tax_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_CLIA", DbType="VarChar(50)")] string vC_CLIA, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_AX_Client_ID", DbType="VarChar(50)")] string vC_AX_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Service_Code", DbType="VarChar(1000)")] string vC_Service_Code, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Healing_Classification", DbType="VarChar(1000)")] string vC_Healing_Classification, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_System_Name", DbType="VarChar(100)")] string vC_System_Name, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_MAC_ID", DbType="VarChar(100)")] string vC_MAC_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_ModifiedBy_IDF", DbType="VarChar(50)")] string vC_ModifiedBy_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="SDT_Modified_ON", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Modified_ON, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Client_Note", DbType="VarChar(5000)")] string vC_Client_Note, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_UID", DbType="VarChar(50)")] string vC_UID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_PWD", DbType="VarChar(1000)")] string vC_PWD, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaRemitAddress, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapRemitAddress, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocRemitAddress, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaContact, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapContact, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocContact, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaClientLocation, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapClientLocation, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocClientLocation, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaSTCs, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapSTCs, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocSTCs, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaInsMat, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapInsMat, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocInsMat, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaProfessional, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapProfessional, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocProfessional, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaHealing, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapHealing, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocHealing, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaHospital, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapHospital, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocHospital, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaProvider, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapProvider, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocProvider, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaClientUser, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapClientUser, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocClientUser, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaHealingHour, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapHealingHour, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocHealingHour)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_ID, vC_Client_Name, vC_DBA, n_Ind_Code_IDF, vC_Entity_Type, vC_Speciality_Taxonomy, vC_Address_1, vC_Address_2, vC_Country, vC_Zip_Code, vC_State, vC_City, vC_Phone1, vC_Phone_Type1, vC_Phone2, vC_Phone_Type2, vC_Phone3, vC_Phone_Type3, vC_Fax, b_Is_Chart_Auto, vC_NPI, vC_Tax_ID, vC_CLIA, vC_AX_Client_ID, vC_Service_Code, vC_Healing_Classification, vC_System_Name, vC_MAC_ID, vC_ModifiedBy_IDF, sDT_Modified_ON, vC_Client_Note, vC_UID, vC_PWD, xmlSchemaRemitAddress, xmlMapRemitAddress, xmlDocRemitAddress, xmlSchemaContact, xmlMapContact, xmlDocContact, xmlSchemaClientLocation, xmlMapClientLocation, xmlDocClientLocation, xmlSchemaSTCs, xmlMapSTCs, xmlDocSTCs, xmlSchemaInsMat, xmlMapInsMat, xmlDocInsMat, xmlSchemaProfessional, xmlMapProfessional, xmlDocProfessional, xmlSchemaHealing, xmlMapHealing, xmlDocHealing, xmlSchemaHospital, xmlMapHospital, xmlDocHospital, xmlSchemaProvider, xmlMapProvider, xmlDocProvider, xmlSchemaClientUser, xmlMapClientUser, xmlDocClientUser, xmlSchemaHealingHour, xmlMapHealingHour, xmlDocHealingHour);
			return ((int)(result.ReturnValue));
		}
	}
}
#pragma warning restore 1591
