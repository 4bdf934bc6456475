#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Reflection;
	using System.Linq;
	using System.Linq.Expressions;
	using System;

	public partial class DBDataContext : System.Data.Linq.DataContext
	{
		
		private static System.Data.Linq.Mapping.MappingSource mappingSource = new AttributeMappingSource();
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.udf_UTL_TrimString", IsComposable=true)]
		public string udf_UTL_TrimString([global::System.Data.Linq.Mapping.ParameterAttribute(Name="TrimString", DbType="VarChar(8000)")] string trimString)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), trimString).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.fn_Split_CSV_Text", IsComposable=true)]
		public IQueryable<fn_Split_CSV_TextResult> fn_Split_CSV_Text([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Data", DbType="Text")] string data, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Splitter", DbType="VarChar(10)")] string splitter)
		{
			return this.CreateMethodCallQuery<fn_Split_CSV_TextResult>(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), data, splitter);
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.fn_Split_CSV_Text_271", IsComposable=true)]
		public IQueryable<fn_Split_CSV_Text_271Result> fn_Split_CSV_Text_271([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Data", DbType="Text")] string data, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Splitter", DbType="VarChar(10)")] string splitter)
		{
			return this.CreateMethodCallQuery<fn_Split_CSV_Text_271Result>(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), data, splitter);
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_Ins_270_PayerID", IsComposable=true)]
		public string get_Ins_270_PayerID([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Insurance_IDF", DbType="VarChar(20)")] string n_Insurance_IDF)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Insurance_IDF).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_Ins_EDI_Status", IsComposable=true)]
		public string get_Ins_EDI_Status([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Insurance_IDF", DbType="VarChar(20)")] string n_Insurance_IDF)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Insurance_IDF).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_Ins_OLD_NEW_CODE", IsComposable=true)]
		public string get_Ins_OLD_NEW_CODE([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_OLD_Code", DbType="VarChar(50)")] string vC_OLD_Code, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Int")] System.Nullable<int> n_Client_IDF)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_OLD_Code, n_Client_IDF).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_Patient_Chart_Num", IsComposable=true)]
		public string get_Patient_Chart_Num([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_ID", DbType="VarChar(20)")] string n_Patient_ID)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Patient_ID).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_Patient_ID", IsComposable=true)]
		public System.Nullable<int> get_Patient_ID([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(20)")] string chartnum)
		{
			return ((System.Nullable<int>)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), chartnum).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_Patient_Name", IsComposable=true)]
		public string get_Patient_Name([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_ID", DbType="VarChar(20)")] string n_Patient_ID)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Patient_ID).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_Patient_Primary_Insurance", IsComposable=true)]
		public string get_Patient_Primary_Insurance([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Patient_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Patient_ID)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Patient_ID).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_Third_Party_Name", IsComposable=true)]
		public string get_Third_Party_Name([global::System.Data.Linq.Mapping.ParameterAttribute(Name="NID", DbType="VarChar(20)")] string nID)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), nID).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.get_User_Name", IsComposable=true)]
		public string get_User_Name([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(20)")] string login)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), login).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.udf_UTL_IDToName_Insurance_Service_Name", IsComposable=true)]
		public string udf_UTL_IDToName_Insurance_Service_Name([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Comma_Value", DbType="VarChar(8000)")] string comma_Value)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), comma_Value).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.udf_UTL_IDToName_Patient_Other_Provider_Service", IsComposable=true)]
		public string udf_UTL_IDToName_Patient_Other_Provider_Service([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Comma_Value", DbType="VarChar(8000)")] string comma_Value)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), comma_Value).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.udf_UTL_IDToName_Patient_Other_Provider_Speciality", IsComposable=true)]
		public string udf_UTL_IDToName_Patient_Other_Provider_Speciality([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Comma_Value", DbType="VarChar(8000)")] string comma_Value)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), comma_Value).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.udf_UTL_Tockenize_Table", IsComposable=true)]
		public IQueryable<udf_UTL_Tockenize_TableResult> udf_UTL_Tockenize_Table([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Comma_Value", DbType="VarChar(8000)")] string comma_Value)
		{
			return this.CreateMethodCallQuery<udf_UTL_Tockenize_TableResult>(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), comma_Value);
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.udf_UTL_Tockenize_Table_271", IsComposable=true)]
		public IQueryable<udf_UTL_Tockenize_Table_271Result> udf_UTL_Tockenize_Table_271([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Comma_Value", DbType="VarChar(8000)")] string comma_Value)
		{
			return this.CreateMethodCallQuery<udf_UTL_Tockenize_Table_271Result>(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), comma_Value);
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.udf_UTL_Tockenize_Table_271_STAR", IsComposable=true)]
		public IQueryable<udf_UTL_Tockenize_Table_271_STARResult> udf_UTL_Tockenize_Table_271_STAR([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Comma_Value", DbType="VarChar(8000)")] string comma_Value)
		{
			return this.CreateMethodCallQuery<udf_UTL_Tockenize_Table_271_STARResult>(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), comma_Value);
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.udf_GetPrimaryInsuranceForPatient", IsComposable=true)]
		public string udf_GetPrimaryInsuranceForPatient([global::System.Data.Linq.Mapping.ParameterAttribute(Name="PatientID", DbType="Decimal(18,0)")] System.Nullable<decimal> patientID)
		{
			return ((string)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), patientID).ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.usp_DaySheetReport")]
		public ISingleResult<usp_DaySheetReportResult> usp_DaySheetReport([global::System.Data.Linq.Mapping.ParameterAttribute(Name="DaySheetDate", DbType="DateTime")] System.Nullable<System.DateTime> daySheetDate, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="DaySheetStopDate", DbType="DateTime")] System.Nullable<System.DateTime> daySheetStopDate, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="ProviderID", DbType="VarChar(50)")] string providerID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="IsTransactionDate", DbType="Bit")] System.Nullable<bool> isTransactionDate, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Both", DbType="Bit")] System.Nullable<bool> both, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="CPT", DbType="Bit")] System.Nullable<bool> cPT, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="ICD", DbType="Bit")] System.Nullable<bool> iCD, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="None", DbType="Bit")] System.Nullable<bool> none)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), daySheetDate, daySheetStopDate, providerID, isTransactionDate, both, cPT, iCD, none);
			return ((ISingleResult<usp_DaySheetReportResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_GetInformativeQueries")]
		public ISingleResult<prc_GetInformativeQueriesResult> prc_GetInformativeQueries([global::System.Data.Linq.Mapping.ParameterAttribute(Name="ClientID", DbType="Decimal(18,0)")] System.Nullable<decimal> clientID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), clientID);
			return ((ISingleResult<prc_GetInformativeQueriesResult>)(result.ReturnValue));
		}
		
		public static string ConnectionString
		{
			get
			{
				return System.Configuration.ConfigurationManager.AppSettings["constring"];
			}
		}
		
		public static string ConnectString
		{
			get
			{
				return System.Configuration.ConfigurationManager.AppSettings["connectstring"];
			}
		}
		
		public static string IxtavioReportsConString
		{
			get
			{
				return System.Configuration.ConfigurationManager.AppSettings["IxtavioReportsConstring"];
			}
		}
	}
}
#pragma warning restore 1591
