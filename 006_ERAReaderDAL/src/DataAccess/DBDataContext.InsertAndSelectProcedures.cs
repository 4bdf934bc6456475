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
		/// Marked IsComposable, so LINQ to SQL treats dbo.prc_Insert_271_Dependent as a
		/// user-defined function rather than a stored procedure. The Parameter attribute gives no
		/// Name, so the SQL parameter takes the C# name vc_uname, and renaming that C# parameter
		/// changes what is sent.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_271_Dependent", IsComposable=true)]
		public object prc_Insert_271_Dependent([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(100)")] string vc_uname)
		{
			// GetCurrentMethod gives ExecuteMethodCall this method's own reflection data, and it
			// reads the attributes above from that data. The arguments that follow must match the
			// declared parameter order. The scalar comes back as an untyped object, so callers
			// cast it themselves.
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vc_uname).ReturnValue));
		}
		
		/// <summary>
		/// Same shape as the method above, but the explicit Name maps the C# parameter vC_User_ID
		/// to the SQL parameter VC_User_ID, so the C# name can change without affecting the call.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_271_eb", IsComposable=true)]
		public object prc_Insert_271_eb([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID)
		{
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_ID).ReturnValue));
		}
		
		/// <summary>
		/// Takes exactly the same argument and mapping as prc_Insert_271_eb. The caller selects
		/// which database function runs only by which of the two methods it calls.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_271_eb_Test", IsComposable=true)]
		public object prc_Insert_271_eb_Test([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID)
		{
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_ID).ReturnValue));
		}
		
		/// <summary>
		/// Repeats the Dependent pattern: one VarChar(100) argument with no explicit SQL name, a
		/// composable mapping and an object result.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_271_Info_Rec", IsComposable=true)]
		public object prc_Insert_271_Info_Rec([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(100)")] string vc_uname)
		{
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vc_uname).ReturnValue));
		}
		
		/// <summary>
		/// Same single unnamed VarChar(100) argument as Info_Rec. Only the database function name
		/// differs.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_271_Info_Source", IsComposable=true)]
		public object prc_Insert_271_Info_Source([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(100)")] string vc_uname)
		{
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vc_uname).ReturnValue));
		}
		
		/// <summary>
		/// Same single unnamed VarChar(100) argument as the two methods above, mapped to the
		/// Subscriber function.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_271_Subscriber", IsComposable=true)]
		public object prc_Insert_271_Subscriber([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(100)")] string vc_uname)
		{
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vc_uname).ReturnValue));
		}
		
		/// <summary>
		/// Both arguments may be null; a null Nullable&lt;decimal&gt; or a null string is sent as a
		/// database NULL. ID is declared Decimal(18,0), so it holds whole numbers of at most 18
		/// digits.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_271_Temp", IsComposable=true)]
		public object prc_Insert_271_Temp([global::System.Data.Linq.Mapping.ParameterAttribute(Name="ID", DbType="Decimal(18,0)")] System.Nullable<decimal> iD, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID)
		{
			// iD precedes vC_User_ID here exactly as in the signature. ExecuteMethodCall pairs
			// values with parameters by position, so swapping them would pair each value with the
			// other parameter's mapping.
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), iD, vC_User_ID).ReturnValue));
		}
		
		/// <summary>
		/// Mirrors prc_Insert_271_Temp argument for argument, but targets the _Test function.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_271_Temp_Test", IsComposable=true)]
		public object prc_Insert_271_Temp_Test([global::System.Data.Linq.Mapping.ParameterAttribute(Name="ID", DbType="Decimal(18,0)")] System.Nullable<decimal> iD, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_ID", DbType="VarChar(50)")] string vC_User_ID)
		{
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), iD, vC_User_ID).ReturnValue));
		}
		
		/// <summary>
		/// No IsComposable here, so the object is called as a stored procedure. ReturnValue then
		/// holds its integer RETURN status.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_Client_Resource")]
		public int prc_Insert_Client_Resource([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Name", DbType="VarChar(300)")] string name)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), name);
			// The cast unboxes that return status. Callers receive only this integer; this
			// signature does not expose a result set.
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Same argument, mapping and int return as prc_Insert_Client_Resource, but it calls the
		/// ResourceNew procedure.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_Client_ResourceNew")]
		public int prc_Insert_Client_ResourceNew([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Name", DbType="VarChar(300)")] string name)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), name);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Both dates are nullable DateTime parameters. Passing null sends NULL, not
		/// DateTime.MinValue, so a caller can leave either bound unset.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insert_Date", IsComposable=true)]
		public object prc_Insert_Date([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="DateTime")] System.Nullable<System.DateTime> startdate, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="DateTime")] System.Nullable<System.DateTime> enddate)
		{
			return ((object)(this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), startdate, enddate).ReturnValue));
		}
		
		/// <summary>
		/// Returns rows mapped onto prc_Insurance_Service_NameResult. An ISingleResult can be
		/// enumerated only once, so a caller that needs the rows twice should copy them first, for
		/// example with ToList.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_Insurance_Service_Name")]
		public ISingleResult<prc_Insurance_Service_NameResult> prc_Insurance_Service_Name([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_insurance_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_insurance_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_insurance_ID);
			// ReturnValue is typed object. The cast restores the declared result type, whose row
			// shape must match the procedure's columns.
			return ((ISingleResult<prc_Insurance_Service_NameResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// cModule has no Name, so its SQL parameter is cModule, typed Char(1) from a nullable
		/// char. The other five parameters carry explicit SQL names.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_AJAX_Lookup")]
		public int prc_S_AJAX_Lookup([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="Char(1)")] System.Nullable<char> cModule, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="WhereClause", DbType="VarChar(500)")] string whereClause, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="OrderByClause", DbType="VarChar(100)")] string orderByClause, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="StartIndex", DbType="Int")] System.Nullable<int> startIndex, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="NoOfRows", DbType="Int")] System.Nullable<int> noOfRows, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF)
		{
			// Six values are passed in declared order, for example ('A', clause, order, 0, 10, 5).
			// Any of the nullable ones may be null and is then sent as NULL.
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), cModule, whereClause, orderByClause, startIndex, noOfRows, n_Client_IDF);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Takes one Decimal(18,0) id and returns the matching rows as prc_S_Company_LogoResult,
		/// subject to the one-pass enumeration rule of ISingleResult.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_Company_Logo")]
		public ISingleResult<prc_S_Company_LogoResult> prc_S_Company_Logo([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Company_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Company_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Company_ID);
			return ((ISingleResult<prc_S_Company_LogoResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// VC_App_Date is sent as SmallDateTime, which holds only whole minutes between 1900 and
		/// 2079. Any seconds are rounded, and dates outside that range do not fit. The two times
		/// travel as VarChar(50) text and I_Dur as Int.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_Doc_Appointment_Schedule")]
		public ISingleResult<prc_S_Doc_Appointment_ScheduleResult> prc_S_Doc_Appointment_Schedule([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_App_Date", DbType="SmallDateTime")] System.Nullable<System.DateTime> vC_App_Date, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_TimeIn", DbType="VarChar(50)")] string vC_TimeIn, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_TimeOut", DbType="VarChar(50)")] string vC_TimeOut, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="I_Dur", DbType="Int")] System.Nullable<int> i_Dur)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_App_Date, vC_TimeIn, vC_TimeOut, i_Dur);
			return ((ISingleResult<prc_S_Doc_Appointment_ScheduleResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Takes the same four arguments in the same order as prc_S_Doc_Appointment_Schedule. Only
		/// the procedure name and the result row class differ.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_Doc_Appointment_Schedule_TimeCol")]
		public ISingleResult<prc_S_Doc_Appointment_Schedule_TimeColResult> prc_S_Doc_Appointment_Schedule_TimeCol([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_App_Date", DbType="SmallDateTime")] System.Nullable<System.DateTime> vC_App_Date, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_TimeIn", DbType="VarChar(50)")] string vC_TimeIn, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_TimeOut", DbType="VarChar(50)")] string vC_TimeOut, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="I_Dur", DbType="Int")] System.Nullable<int> i_Dur)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_App_Date, vC_TimeIn, vC_TimeOut, i_Dur);
			return ((ISingleResult<prc_S_Doc_Appointment_Schedule_TimeColResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// The login id is declared VarChar(20), a narrower string than the 50-character user ids
		/// used elsewhere in this class.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_Forgot_Password")]
		public ISingleResult<prc_S_Forgot_PasswordResult> prc_S_Forgot_Password([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_User_Login_ID", DbType="VarChar(20)")] string vC_User_Login_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_User_Login_ID);
			return ((ISingleResult<prc_S_Forgot_PasswordResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// TinyInt maps to Nullable&lt;byte&gt;, so the module id ranges from 0 to 255. The login
		/// id is VarChar(50).
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.Prc_S_GetPrivileges")]
		public ISingleResult<Prc_S_GetPrivilegesResult> Prc_S_GetPrivileges([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Login_ID", DbType="VarChar(50)")] string vC_Login_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="TI_Module_IDF", DbType="TinyInt")] System.Nullable<byte> tI_Module_IDF)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_Login_ID, tI_Module_IDF);
			return ((ISingleResult<Prc_S_GetPrivilegesResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Client id and SmallDateTime appointment date, both nullable, returned as
		/// prc_S_Healing_HourResult rows.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_Healing_Hour")]
		public ISingleResult<prc_S_Healing_HourResult> prc_S_Healing_Hour([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="SDT_Patient_App_Date", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Patient_App_Date)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_IDF, sDT_Patient_App_Date);
			return ((ISingleResult<prc_S_Healing_HourResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Same two arguments as prc_S_Healing_Hour, but rows map to a separate result class.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_Healing_Hour_Count")]
		public ISingleResult<prc_S_Healing_Hour_CountResult> prc_S_Healing_Hour_Count([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="SDT_Patient_App_Date", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Patient_App_Date)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_IDF, sDT_Patient_App_Date);
			return ((ISingleResult<prc_S_Healing_Hour_CountResult>)(result.ReturnValue));
		}
		
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_271_Log")]
		public int prc_S_tbl_271_Log([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string @where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			// Here the client id comes first, ahead of need, type, record count and page number.
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_IDF, need, type, n_RecCount, n_PageNo, @where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Same seven values as prc_S_tbl_271_Log but in a different order: the client id is fifth
		/// here, after n_PageNo. Values copied between the two calls must be reordered, or they
		/// bind by position to the wrong parameter.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_271_Log_Main")]
		public int prc_S_tbl_271_Log_Main([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string @where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_Client_IDF, @where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Keeps the need, type, count and page order of the list procedures, with N_Audit_ID fifth
		/// and an int return only.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Audit_Trail_List")]
		public int prc_S_tbl_Audit_Trail_List([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Audit_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Audit_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string @where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_Audit_ID, @where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Type has an explicit Name and is VarChar(2). Rows map to prc_S_tbl_Client_ChildsResult.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Client_Childs")]
		public ISingleResult<prc_S_tbl_Client_ChildsResult> prc_S_tbl_Client_Childs([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Type", DbType="VarChar(2)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), type, n_Client_ID);
			return ((ISingleResult<prc_S_tbl_Client_ChildsResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Three strings bound in order VC_AX_Client_ID, VC_UID, VC_PWD, with VC_PWD declared
		/// VarChar(1000). Rows map to prc_S_tbl_Client_LoginResult.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Client_Login")]
		public ISingleResult<prc_S_tbl_Client_LoginResult> prc_S_tbl_Client_Login([global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_AX_Client_ID", DbType="VarChar(50)")] string vC_AX_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_UID", DbType="VarChar(50)")] string vC_UID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_PWD", DbType="VarChar(1000)")] string vC_PWD)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), vC_AX_Client_ID, vC_UID, vC_PWD);
			return ((ISingleResult<prc_S_tbl_Client_LoginResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Six arguments with no id parameter, and only the integer return value reaches the
		/// caller.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_CPT_List")]
		public int prc_S_tbl_CPT_List([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string @where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, @where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// One Decimal(18,0) id, returning prc_S_tbl_Hospital_MasterResult rows.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Hospital_Master")]
		public ISingleResult<prc_S_tbl_Hospital_MasterResult> prc_S_tbl_Hospital_Master([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_HS_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_HS_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_HS_ID);
			return ((ISingleResult<prc_S_tbl_Hospital_MasterResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Identical parameter list and order to prc_S_tbl_CPT_List, aimed at the ICD procedure.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_ICD_List")]
		public int prc_S_tbl_ICD_List([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string @where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, @where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Same two arguments as prc_S_tbl_Client_Childs, with a separate result class.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_In_Client_Childs")]
		public ISingleResult<prc_S_tbl_In_Client_ChildsResult> prc_S_tbl_In_Client_Childs([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Type", DbType="VarChar(2)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), type, n_Client_ID);
			return ((ISingleResult<prc_S_tbl_In_Client_ChildsResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Same parameter order as prc_S_tbl_271_Log_Main, but the fifth parameter is named
		/// N_Client_ID rather than N_Client_IDF.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_In_Client_List")]
		public int prc_S_tbl_In_Client_List([global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string @where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), need, type, n_RecCount, n_PageNo, n_Client_ID, @where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Type and N_Insurance_IDF, with the id named by its IDF form, unlike the N_Insurance_ID
		/// of the list procedure below.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Insurance_Childs")]
		public ISingleResult<prc_S_tbl_Insurance_ChildsResult> prc_S_tbl_Insurance_Childs([global::System.Data.Linq.Mapping.ParameterAttribute(Name="Type", DbType="VarChar(2)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Insurance_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Insurance_IDF)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), type, n_Insurance_IDF);
			return ((ISingleResult<prc_S_tbl_Insurance_ChildsResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Nine arguments, led by the client id and with the insurance id and VarChar(1000) patient
		/// id before the clauses. Every one must stay in this order for positional binding.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Insurance_List")]
		public int prc_S_tbl_Insurance_List([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(2)")] string need, [global::System.Data.Linq.Mapping.ParameterAttribute(DbType="VarChar(5)")] string type, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_RecCount", DbType="Int")] System.Nullable<int> n_RecCount, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_PageNo", DbType="Int")] System.Nullable<int> n_PageNo, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Insurance_ID", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Insurance_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="VC_Patient_ID", DbType="VarChar(1000)")] string vC_Patient_ID, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Where", DbType="VarChar(300)")] string @where, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="Orderby", DbType="VarChar(200)")] string orderby)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_ID, need, type, n_RecCount, n_PageNo, n_Insurance_ID, vC_Patient_ID, @where, orderby);
			return ((int)(result.ReturnValue));
		}
		
		/// <summary>
		/// Has no parameters, so ExecuteMethodCall receives only the MethodInfo and no argument
		/// values.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Module_Master")]
		public ISingleResult<prc_S_tbl_Module_MasterResult> prc_S_tbl_Module_Master()
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())));
			return ((ISingleResult<prc_S_tbl_Module_MasterResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// One client id, returning prc_S_tbl_PatientResult rows.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient")]
		public ISingleResult<prc_S_tbl_PatientResult> prc_S_tbl_Patient([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_IDF);
			return ((ISingleResult<prc_S_tbl_PatientResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// STime is an Int alongside a SmallDateTime date. Both are nullable and sent as NULL when
		/// null.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient_Appointment")]
		public ISingleResult<prc_S_tbl_Patient_AppointmentResult> prc_S_tbl_Patient_Appointment([global::System.Data.Linq.Mapping.ParameterAttribute(Name="SDT_Patient_App_Date", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Patient_App_Date, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="STime", DbType="Int")] System.Nullable<int> sTime)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), sDT_Patient_App_Date, sTime);
			return ((ISingleResult<prc_S_tbl_Patient_AppointmentResult>)(result.ReturnValue));
		}
		
		/// <summary>
		/// Three arguments: client id, SmallDateTime date and a VarChar(300) clause named
		/// WhereClause. Rows map to prc_S_tbl_Patient_Appointment_HealingResult.
		/// </summary>
		[global::System.Data.Linq.Mapping.FunctionAttribute(Name="dbo.prc_S_tbl_Patient_Appointment_Healing")]
		public ISingleResult<prc_S_tbl_Patient_Appointment_HealingResult> prc_S_tbl_Patient_Appointment_Healing([global::System.Data.Linq.Mapping.ParameterAttribute(Name="N_Client_IDF", DbType="Decimal(18,0)")] System.Nullable<decimal> n_Client_IDF, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="SDT_Patient_App_Date", DbType="SmallDateTime")] System.Nullable<System.DateTime> sDT_Patient_App_Date, [global::System.Data.Linq.Mapping.ParameterAttribute(Name="WhereClause", DbType="VarChar(300)")] string whereClause)
		{
			IExecuteResult result = this.ExecuteMethodCall(this, ((MethodInfo)(MethodInfo.GetCurrentMethod())), n_Client_IDF, sDT_Patient_App_Date, whereClause);
			return ((ISingleResult<prc_S_tbl_Patient_Appointment_HealingResult>)(result.ReturnValue));
		}
	}
}
#pragma warning restore 1591
