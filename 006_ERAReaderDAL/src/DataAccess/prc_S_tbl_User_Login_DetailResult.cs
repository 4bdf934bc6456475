/*
 * Declares a LINQ to SQL row type with seven string columns. They have the same names, types and
 * lengths as those in prc_S_tbl_User_LoginResult, but this type lacks that type's decimal column,
 * so the two are separate classes and cannot be assigned to each other. The mapper instantiates it
 * with the parameterless constructor and fills the Storage fields directly, and callers read the
 * properties. Setters assign only when the value changes and perform no checks.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	
	
	public partial class prc_S_tbl_User_Login_DetailResult
	{
		
		/// <summary>
		/// The first four fields back columns marked NOT NULL with CanBeNull=false; the last three
		/// back columns that may arrive as NULL.
		/// </summary>
		private string _VC_User_Login_ID;
		
		private string _VC_User_Password;
		
		private string _VC_User_First_Name;
		
		private string _VC_User_Last_Name;
		
		private string _VC_User_Email_Id;
		
		private string _VC_User_Level;
		
		private string _VC_User_IP_Address;
		
		public prc_S_tbl_User_Login_DetailResult()
		{
		}
		
		/// <summary>
		/// Compared by string contents in the setter, so re-assigning the same login text is a
		/// no-op.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_ID", DbType="VarChar(20) NOT NULL", CanBeNull=false)]
		public string VC_User_Login_ID
		{
			get
			{
				return this._VC_User_Login_ID;
			}
			set
			{
				if ((this._VC_User_Login_ID != value))
				{
					this._VC_User_Login_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Password", DbType="VarChar(100) NOT NULL", CanBeNull=false)]
		public string VC_User_Password
		{
			get
			{
				return this._VC_User_Password;
			}
			set
			{
				if ((this._VC_User_Password != value))
				{
					this._VC_User_Password = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_First_Name", DbType="VarChar(35) NOT NULL", CanBeNull=false)]
		public string VC_User_First_Name
		{
			get
			{
				return this._VC_User_First_Name;
			}
			set
			{
				if ((this._VC_User_First_Name != value))
				{
					this._VC_User_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Last_Name", DbType="VarChar(35) NOT NULL", CanBeNull=false)]
		public string VC_User_Last_Name
		{
			get
			{
				return this._VC_User_Last_Name;
			}
			set
			{
				if ((this._VC_User_Last_Name != value))
				{
					this._VC_User_Last_Name = value;
				}
			}
		}
		
		/// <summary>
		/// No NOT NULL and no CanBeNull setting here, so a database NULL comes through as a null
		/// string that callers must expect.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Email_Id", DbType="VarChar(75)")]
		public string VC_User_Email_Id
		{
			get
			{
				return this._VC_User_Email_Id;
			}
			set
			{
				if ((this._VC_User_Email_Id != value))
				{
					this._VC_User_Email_Id = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Level", DbType="VarChar(10)")]
		public string VC_User_Level
		{
			get
			{
				return this._VC_User_Level;
			}
			set
			{
				if ((this._VC_User_Level != value))
				{
					this._VC_User_Level = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_IP_Address", DbType="VarChar(15)")]
		public string VC_User_IP_Address
		{
			get
			{
				return this._VC_User_IP_Address;
			}
			set
			{
				if ((this._VC_User_IP_Address != value))
				{
					this._VC_User_IP_Address = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
