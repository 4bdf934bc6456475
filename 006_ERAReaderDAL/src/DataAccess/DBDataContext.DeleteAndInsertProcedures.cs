/*
 * Extends the LINQ to SQL data context with typed table accessors and with wrappers around stored
 * procedures and one database function. Each table property returns the context's Table<T> for an
 * entity type; callers compose LINQ queries on it, and nothing is sent to the database until a
 * query is enumerated. Each procedure wrapper passes its own MethodInfo and its arguments, in
 * declaration order, to ExecuteMethodCall. That call reads the mapping attributes to build the
 * command, runs it on the context's connection and returns an IExecuteResult. The wrapper then
 * copies any ref output back from that result by parameter position and casts ReturnValue to its
 * declared return type.
 */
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
		/// <summary>
		/// Exposes the entity type tbl_Task_Assigner as a queryable table. Every table property
		/// below follows the same pattern, so the entity type must be mapped as a table in this
		/// context's mapping, or GetTable fails when the property is read.
		/// </summary>
		public System.Data.Linq.Table<tbl_Task_Assigner> tbl_Task_Assigners
		{
			get
			{
				// GetTable only hands back a query root; filtering, projection and SQL generation
				// happen later, when the caller enumerates the query built on top of it.
				return this.GetTable<tbl_Task_Assigner>();
			}
		}
		
		public System.Data.Linq.Table<tbl_837_Report> tbl_837_Reports
		{
			get
			{
				return this.GetTable<tbl_837_Report>();
			}
		}
		
		public System.Data.Linq.Table<tbl_837_Response_Mapping> tbl_837_Response_Mappings
		{
			get
			{
				return this.GetTable<tbl_837_Response_Mapping>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_837_Claim> tbl_Emdeon_837_Claims
		{
			get
			{
				return this.GetTable<tbl_Emdeon_837_Claim>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_GetFile> tbl_Emdeon_GetFiles
		{
			get
			{
				return this.GetTable<tbl_Emdeon_GetFile>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_Segregated_Response> tbl_Emdeon_Segregated_Responses
		{
			get
			{
				return this.GetTable<tbl_Emdeon_Segregated_Response>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Comment_Response> tbl_Comment_Responses
		{
			get
			{
				return this.GetTable<tbl_Comment_Response>();
			}
		}
		
		/// <summary>
		/// Property names are the plural of the entity type name, so tbl_Provider_Query becomes
		/// tbl_Provider_Queries below rather than a plain added "s".
		/// </summary>
		public System.Data.Linq.Table<tbl_Provider_Queryresponse> tbl_Provider_Queryresponses
		{
			get
			{
				return this.GetTable<tbl_Provider_Queryresponse>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Provider_Query> tbl_Provider_Queries
		{
			get
			{
				return this.GetTable<tbl_Provider_Query>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Transactions_Comment_Response> tbl_Transactions_Comment_Responses
		{
			get
			{
				return this.GetTable<tbl_Transactions_Comment_Response>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Claim> tbl_Claims
		{
			get
			{
				return this.GetTable<tbl_Claim>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_ClaimDetail_ErrorLog> tbl_Emdeon_ClaimDetail_ErrorLogs
		{
			get
			{
				return this.GetTable<tbl_Emdeon_ClaimDetail_ErrorLog>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_ERA_ClaimService_Transaction> tbl_Emdeon_ERA_ClaimService_Transactions
		{
			get
			{
				return this.GetTable<tbl_Emdeon_ERA_ClaimService_Transaction>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_ERA_ClaimService_HC_Remark> tbl_Emdeon_ERA_ClaimService_HC_Remarks
		{
			get
			{
				return this.GetTable<tbl_Emdeon_ERA_ClaimService_HC_Remark>();
			}
		}

        public System.Data.Linq.Table<tbl_Remittance_Advice_Remark_Code> tbl_Remittance_Advice_Remark_Codes
		{
			get
			{
				return this.GetTable<tbl_Remittance_Advice_Remark_Code>();
			}
		}

        public System.Data.Linq.Table<tbl_Adjustment_Reason_Code> tbl_Adjustment_Reason_Codes
		{
			get
			{
				return this.GetTable<tbl_Adjustment_Reason_Code>();
			}
		}

        public System.Data.Linq.Table<tbl_Emdeon_ERA> tbl_Emdeon_ERAs
		{
			get
			{
				return this.GetTable<tbl_Emdeon_ERA>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_ERA_ClaimService> tbl_Emdeon_ERA_ClaimServices
		{
			get
			{
				return this.GetTable<tbl_Emdeon_ERA_ClaimService>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_ERA_Claim> tbl_Emdeon_ERA_Claims
		{
			get
			{
				return this.GetTable<tbl_Emdeon_ERA_Claim>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Transactions_Comment> tbl_Transactions_Comments
		{
			get
			{
				return this.GetTable<tbl_Transactions_Comment>();
			}
		}
		
		/// <summary>
		/// tbl_Patient_Account1 and tbl_Patient_Account are two distinct entity types with separate
		/// tables here; queries against one do not see rows of the other.
		/// </summary>
		public System.Data.Linq.Table<tbl_Patient_Account1> tbl_Patient_Account1s
		{
			get
			{
				return this.GetTable<tbl_Patient_Account1>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Patient_Account> tbl_Patient_Accounts
		{
			get
			{
				return this.GetTable<tbl_Patient_Account>();
			}
		}
		
		public System.Data.Linq.Table<tbl_ProviderAdjustment> tbl_ProviderAdjustments
		{
			get
			{
				return this.GetTable<tbl_ProviderAdjustment>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Deposit_Slip> tbl_Deposit_Slips
		{
			get
			{
				return this.GetTable<tbl_Deposit_Slip>();
			}
		}
		
		public System.Data.Linq.Table<tbl_Emdeon_837_Claims_detail> tbl_Emdeon_837_Claims_details
		{
			get
			{
				return this.GetTable<tbl_Emdeon_837_Claims_detail>();
			}
		}
		
		public System.Data.Linq.Table<tbl_In_Client_ProviderInsurance> tbl_In_Client_ProviderInsurances
		{
			get
			{
				return this.GetTable<tbl_In_Client_ProviderInsurance>();
			}
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Chk_Client_Login")]
		public int prc_Chk_Client_Login([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_UID", DbType="VarChar(50)")] string vC_UID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Return", DbType="VarChar(50)")] ref string @return)
		{
			// GetCurrentMethod gives ExecuteMethodCall this method's own attributes, which supply
			// the procedure name and each parameter's name and DbType; the argument list must stay
			// in the same order as the declared parameters because they are matched by position.
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_UID, @return);
			// Output values are fetched by zero-based parameter position: vC_UID is 0 and @return
			// is 1, so index 1 is the Return parameter.
			@return = ((string)(result.GetParameterValue(1)));
			// ReturnValue holds the procedure's integer return status, which is separate from the
			// Return output parameter copied on the previous line.
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// IsComposable marks this as a database function rather than a stored procedure, so LINQ
		/// to SQL may use it inside query expressions; called directly, it runs immediately with
		/// the two VarChar(50) arguments.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.usp_InsertDayView", IsComposable=true)]
		public object usp_InsertDayView([global::System.Data.Linq.Mapping.ParameterAttribute(Name="ID", DbType="VarChar(50)")] string iD, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Desc", DbType="VarChar(50)")] string desc)
		{
			// The result comes back untyped as object, so callers must cast it to whatever the
			// function returns.
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), iD, desc).ReturnValue));
		}
		
		/// <summary>
		/// Runs dbo.prc_Copy_Client with a single VarChar(5000) argument and returns the
		/// procedure's integer return value; there are no output parameters.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Copy_Client")]
		public int prc_Copy_Client([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Client_ID", DbType="VarChar(5000)")] string vC_Client_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_Client_ID);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// The id is Nullable&lt;decimal&gt; to match Decimal(18,0); passing null sends a database
		/// NULL rather than zero. The four wrappers below use the same single-id pattern for other
		/// procedures.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_D_tbl_Client")]
		public int prc_D_tbl_Client([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID)
		{
			// Only the return status is reported back; any rows affected inside the procedure are
			// not surfaced by this wrapper.
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_ID);
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_D_tbl_Hospital_Master")]
		public int prc_D_tbl_Hospital_Master([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_HS_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_HS_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_HS_ID);
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_D_tbl_In_Client")]
		public int prc_D_tbl_In_Client([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_ID);
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_D_tbl_Insurance")]
		public int prc_D_tbl_Insurance([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Insurance_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Insurance_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Insurance_ID);
			return ((int)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_D_tbl_Patient")]
		public int prc_D_tbl_Patient([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Patient_ID);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Unlike the Decimal(18,0) id wrappers above, this procedure takes an Int id, so the
		/// argument is Nullable&lt;int&gt;.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Delete_Client_Resource")]
		public int prc_Delete_Client_Resource([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Id", DbType="Int")] System.Nullable<int> id)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), id);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Takes no arguments, so ExecuteMethodCall receives only the context and this method's
		/// MethodInfo.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Get_tbl_User_Master")]
		public ISingleResult<prc_Get_tbl_User_MasterResult> prc_Get_tbl_User_Master()
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())));
			// The returned ISingleResult wraps one result set whose rows are materialized as
			// prc_Get_tbl_User_MasterResult objects while it is read; like other LINQ to SQL
			// results it can be enumerated only once, so copy it to a list if it is needed more
			// than once.
			return ((ISingleResult<prc_Get_tbl_User_MasterResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_I_tbl_271")]
		public int prc_I_tbl_271([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Name", DbType="Text")] string vC_Name, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_UID", DbType="VarChar(50)")] string vC_UID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_270", DbType="Text")] string vC_270, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Return", DbType="Int")] ref System.Nullable<int> @return)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_Name, n_Client_IDF, vC_UID, vC_270, n_Patient_IDF, @return);
			// @return is the sixth declared parameter, so its zero-based index is 5: vC_Name 0,
			// n_Client_IDF 1, vC_UID 2, vC_270 3, n_Patient_IDF 4, @return 5. Adding or reordering
			// parameters shifts this index.
			@return = ((System.Nullable<int>)(result.GetParameterValue(5)));
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Passes three string values (login id, description up to VarChar(200), address) to
		/// dbo.prc_I_tbl_Audit_Trail and returns its integer status.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_I_tbl_Audit_Trail")]
		public int prc_I_tbl_Audit_Trail([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Login_ID", DbType="VarChar(50)")] string vC_Login_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Audit_Desc", DbType="VarChar(200)")] string vC_Audit_Desc, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Audit_IP_Address", DbType="VarChar(50)")] string vC_Audit_IP_Address)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_Login_ID, vC_Audit_Desc, vC_Audit_IP_Address);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Parameters declared without a Name, such as the xml* ones, are bound under the C#
		/// parameter name itself. After 35 named client fields come eleven triples of schema
		/// (VarChar(50)), map (Int) and document (NText), one triple per section from RemitAddress
		/// through HealingHour. SmallDateTime stores to the minute and has a narrower range than
		/// DateTime, so out-of-range dates are rejected by the server.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_I_tbl_Client")]
		public int prc_I_tbl_Client([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Client_Name", DbType="VarChar(50)")] string vC_Client_Name, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_DBA", DbType="VarChar(50)")] string vC_DBA, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Ind_Code_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Ind_Code_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Entity_Type", DbType="VarChar(50)")] string vC_Entity_Type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Speciality_Taxonomy", DbType="VarChar(5000)")] string vC_Speciality_Taxonomy, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Address_1", DbType="VarChar(75)")] string vC_Address_1, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Address_2", DbType="VarChar(75)")] string vC_Address_2, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Country", DbType="VarChar(30)")] string vC_Country, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Zip_Code", DbType="VarChar(10)")] string vC_Zip_Code, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_State", DbType="VarChar(30)")] string vC_State, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_City", DbType="VarChar(50)")] string vC_City, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone1", DbType="VarChar(20)")] string vC_Phone1, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone_Type1", DbType="VarChar(15)")] string vC_Phone_Type1, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone2", DbType="VarChar(20)")] string vC_Phone2, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone_Type2", DbType="VarChar(15)")] string vC_Phone_Type2, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone3", DbType="VarChar(20)")] string vC_Phone3, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Phone_Type3", DbType="VarChar(15)")] string vC_Phone_Type3, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Fax", DbType="VarChar(20)")] string vC_Fax, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="B_Is_Chart_Auto", DbType="Bit")] System.Nullable<bool> b_Is_Chart_Auto, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_NPI", DbType="VarChar(50)")] string vC_NPI, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Tax_ID", DbType="VarChar(50)")] string vC_Tax_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_CLIA", DbType="VarChar(50)")] string vC_CLIA, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_AX_Client_ID", DbType="VarChar(50)")] string vC_AX_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Service_Code", DbType="VarChar(1000)")] string vC_Service_Code, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Healing_Classification", DbType="VarChar(1000)")] string vC_Healing_Classification, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_System_Name", DbType="VarChar(100)")] string vC_System_Name, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_MAC_ID", DbType="VarChar(100)")] string vC_MAC_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_CreatedBy_IDF", DbType="VarChar(50)")] string vC_CreatedBy_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="SD_Created_ON", DbType="SmallDateTime")] System.Nullable<System.DateTime> sD_Created_ON, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_ModifiedBy_IDF", DbType="VarChar(50)")] string vC_ModifiedBy_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="SDT_Modified_ON", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Modified_ON, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Client_Note", DbType="VarChar(5000)")] string vC_Client_Note, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_UID", DbType="VarChar(50)")] string vC_UID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_PWD", DbType="VarChar(1000)")] string vC_PWD, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaRemitAddress, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapRemitAddress, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocRemitAddress, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaContact, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapContact, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocContact, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaClientLocation, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapClientLocation, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocClientLocation, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaSTCs, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapSTCs, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocSTCs, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaInsMat, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapInsMat, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocInsMat, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaProfessional, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapProfessional, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocProfessional, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaHealing, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapHealing, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocHealing, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaHospital, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapHospital, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocHospital, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaProvider, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapProvider, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocProvider, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaClientUser, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapClientUser, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocClientUser, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(50)")] string xmlSchemaHealingHour, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Int")] System.Nullable<int> xmlMapHealingHour, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="NText")] string xmlDocHealingHour, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Return", DbType="Int")] ref System.Nullable<int> @return)
		{
			// The 69 arguments must appear exactly in declaration order; swapping two of the same
			// type would still compile but send values to the wrong procedure parameters.
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_ID, vC_Client_Name, vC_DBA, n_Ind_Code_IDF, vC_Entity_Type, vC_Speciality_Taxonomy, vC_Address_1, vC_Address_2, vC_Country, vC_Zip_Code, vC_State, vC_City, vC_Phone1, vC_Phone_Type1, vC_Phone2, vC_Phone_Type2, vC_Phone3, vC_Phone_Type3, vC_Fax, b_Is_Chart_Auto, vC_NPI, vC_Tax_ID, vC_CLIA, vC_AX_Client_ID, vC_Service_Code, vC_Healing_Classification, vC_System_Name, vC_MAC_ID, vC_CreatedBy_IDF, sD_Created_ON, vC_ModifiedBy_IDF, sDT_Modified_ON, vC_Client_Note, vC_UID, vC_PWD, xmlSchemaRemitAddress, xmlMapRemitAddress, xmlDocRemitAddress, xmlSchemaContact, xmlMapContact, xmlDocContact, xmlSchemaClientLocation, xmlMapClientLocation, xmlDocClientLocation, xmlSchemaSTCs, xmlMapSTCs, xmlDocSTCs, xmlSchemaInsMat, xmlMapInsMat, xmlDocInsMat, xmlSchemaProfessional, xmlMapProfessional, xmlDocProfessional, xmlSchemaHealing, xmlMapHealing, xmlDocHealing, xmlSchemaHospital, xmlMapHospital, xmlDocHospital, xmlSchemaProvider, xmlMapProvider, xmlDocProvider, xmlSchemaClientUser, xmlMapClientUser, xmlDocClientUser, xmlSchemaHealingHour, xmlMapHealingHour, xmlDocHealingHour, @return);
			// Index 68 is @return, the last parameter: 35 named fields occupy positions 0 through
			// 34, and the 33 xml parameters (11 sections times 3) occupy 35 through 67, so @return
			// sits at 35 + 33 = 68.
			@return = ((System.Nullable<int>)(result.GetParameterValue(68)));
			// The integer return status is returned separately from the Return output value copied
			// into @return above.
			return ((int)(result.ReturnValue));
		}
	}
}
#pragma warning restore 1591
