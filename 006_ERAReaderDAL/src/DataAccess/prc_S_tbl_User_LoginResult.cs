#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
    using System;

	public partial class prc_S_tbl_User_LoginResult
	{
		
		private string _VC_User_Login_ID;
		
		private string _VC_User_Password;
		
		private string _VC_User_First_Name;
		
		private string _VC_User_Last_Name;
		
		private string _VC_User_Email_Id;
		
		private string _VC_User_Level;
		
		private string _VC_User_IP_Address;
		
		/// <summary>
		/// Plain decimal rather than Nullable, matching the NOT NULL column; an instance created in
		/// code reads 0 here until it is set.
		/// </summary>
		private decimal _N_Company_Random_ID;
		
		public prc_S_tbl_User_LoginResult()
		{
		}
		
		/// <summary>
		/// CanBeNull=false tells the mapper the column never holds NULL; the backing field is still
		/// a string and will hold null if code assigns one.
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
		
		/// <summary>
		/// Decimal(18,0) has scale 0, so values from this column are whole numbers of up to 18
		/// digits, for example 123456789012345678, which a C# decimal holds exactly.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Company_Random_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Company_Random_ID
		{
			get
			{
				return this._N_Company_Random_ID;
			}
			set
			{
				if ((this._N_Company_Random_ID != value))
				{
					this._N_Company_Random_ID = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
