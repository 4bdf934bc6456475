/*
 * Maps rows of the dbo.tbl_In_Client_User table to objects for LINQ to SQL. Each private field
 * holds one column value, and the public property around it carries the ColumnAttribute that names
 * the field as Storage and gives the SQL type. Each setter compares the new value with the stored
 * one. Only when they differ does it call a Changing hook, write the field, then call a Changed
 * hook. The hooks and OnCreated are partial methods that another part of this partial class may
 * implement. The class raises no change notifications and marks no member as primary key, and both
 * facts shape how a DataContext can handle its rows.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;
namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_User")]
	public partial class tbl_In_Client_User
	{
		/// <summary>
		/// Backing field for the identity column. Because Storage names it, LINQ to SQL fills it
		/// directly when loading rows, so the setter and its hooks do not run on load.
		/// </summary>
		private decimal _N_CU_ID;
		
		/// <summary>
		/// Nullable because the column allows NULL. Null and 0 are different values here, so moving
		/// from one to the other counts as a change in the setter.
		/// </summary>
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_User_ID;
		
		private string _VC_User_Password;
		
		private string _VC_User_Level;
		
		private string _VC_Designation;
		
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Email_ID;
		
		private string _VC_Role;
		
		private string _VC_Comment;
		
		#region Extensibility Method Definitions
		/// <summary>
		/// Partial method declarations with no body. Where no other part of the class implements
		/// one, it is dropped along with every call to it and costs nothing. A Changing hook
		/// receives the new value before the field is written.
		/// </summary>
		partial void OnCreated();
		partial void OnN_CU_IDChanging(decimal value);
		partial void OnN_CU_IDChanged();
		partial void OnN_Client_IDFChanging(System.Nullable<decimal> value);
		partial void OnN_Client_IDFChanged();
		partial void OnVC_First_NameChanging(string value);
		partial void OnVC_First_NameChanged();
		partial void OnVC_Last_NameChanging(string value);
		partial void OnVC_Last_NameChanged();
		partial void OnVC_User_IDChanging(string value);
		partial void OnVC_User_IDChanged();
		partial void OnVC_User_PasswordChanging(string value);
		partial void OnVC_User_PasswordChanged();
		partial void OnVC_User_LevelChanging(string value);
		partial void OnVC_User_LevelChanged();
		partial void OnVC_DesignationChanging(string value);
		partial void OnVC_DesignationChanged();
		partial void OnVC_Phone1Changing(string value);
		partial void OnVC_Phone1Changed();
		partial void OnVC_Phone_Type1Changing(string value);
		partial void OnVC_Phone_Type1Changed();
		partial void OnVC_Phone2Changing(string value);
		partial void OnVC_Phone2Changed();
		partial void OnVC_Phone_Type2Changing(string value);
		partial void OnVC_Phone_Type2Changed();
		partial void OnVC_Phone3Changing(string value);
		partial void OnVC_Phone3Changed();
		partial void OnVC_Phone_Type3Changing(string value);
		partial void OnVC_Phone_Type3Changed();
		partial void OnVC_Email_IDChanging(string value);
		partial void OnVC_Email_IDChanged();
		partial void OnVC_RoleChanging(string value);
		partial void OnVC_RoleChanged();
		partial void OnVC_CommentChanging(string value);
		partial void OnVC_CommentChanged();
		#endregion
		
		/// <summary>
		/// Runs for objects built by caller code and also for objects LINQ to SQL creates while
		/// reading rows, since it materialises through this parameterless constructor. An OnCreated
		/// implementation cannot assume a brand-new row.
		/// </summary>
		public tbl_In_Client_User()
		{
			OnCreated();
		}
		
		/// <summary>
		/// The database assigns this identity value, so it is left out of inserts, and
		/// AutoSync.Always reads it back after both insert and update. No member of this class sets
		/// IsPrimaryKey. LINQ to SQL refuses inserts, updates and deletes for an entity with no
		/// primary key, so as mapped these rows can be queried but not submitted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_CU_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_CU_ID
		{
			get
			{
				return this._N_CU_ID;
			}
			set
			{
				// Skips the hooks when the value is unchanged. Decimal equality ignores scale, so
				// setting 5.00 when 5 is stored counts as no change.
				if ((this._N_CU_ID != value))
				{
					this.OnN_CU_IDChanging(value);
					this._N_CU_ID = value;
					this.OnN_CU_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_IDF
		{
			get
			{
				return this._N_Client_IDF;
			}
			set
			{
				// Lifted comparison on Nullable<decimal>: null against null is equal, but null
				// against 0 is unequal, so assigning 0 to a null field runs both hooks.
				if ((this._N_Client_IDF != value))
				{
					this.OnN_Client_IDFChanging(value);
					this._N_Client_IDF = value;
					this.OnN_Client_IDFChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar(35). The setter accepts any length, and the 35-character limit applies only once
		/// the value reaches the database; the last-name column has the same limit.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(35)")]
		public string VC_First_Name
		{
			get
			{
				return this._VC_First_Name;
			}
			set
			{
				// String != compares contents ordinally and case-sensitively. Changing "abc" to
				// "ABC" runs the hooks, and null and the empty string are treated as different
				// values.
				if ((this._VC_First_Name != value))
				{
					this.OnVC_First_NameChanging(value);
					this._VC_First_Name = value;
					this.OnVC_First_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(35)")]
		public string VC_Last_Name
		{
			get
			{
				return this._VC_Last_Name;
			}
			set
			{
				if ((this._VC_Last_Name != value))
				{
					this.OnVC_Last_NameChanging(value);
					this._VC_Last_Name = value;
					this.OnVC_Last_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(20)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this.OnVC_User_IDChanging(value);
					this._VC_User_ID = value;
					this.OnVC_User_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Password", DbType="VarChar(100)")]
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
					this.OnVC_User_PasswordChanging(value);
					this._VC_User_Password = value;
					this.OnVC_User_PasswordChanged();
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
					this.OnVC_User_LevelChanging(value);
					this._VC_User_Level = value;
					this.OnVC_User_LevelChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Designation", DbType="VarChar(50)")]
		public string VC_Designation
		{
			get
			{
				return this._VC_Designation;
			}
			set
			{
				if ((this._VC_Designation != value))
				{
					this.OnVC_DesignationChanging(value);
					this._VC_Designation = value;
					this.OnVC_DesignationChanged();
				}
			}
		}
		
		/// <summary>
		/// The phone columns come in number/type pairs: VC_Phone1 with VC_Phone_Type1, up to 3.
		/// Each number holds at most 20 characters and each type at most 15, and nothing in the
		/// class keeps a pair filled together.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone1", DbType="VarChar(20)")]
		public string VC_Phone1
		{
			get
			{
				return this._VC_Phone1;
			}
			set
			{
				if ((this._VC_Phone1 != value))
				{
					this.OnVC_Phone1Changing(value);
					this._VC_Phone1 = value;
					this.OnVC_Phone1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type1", DbType="VarChar(15)")]
		public string VC_Phone_Type1
		{
			get
			{
				return this._VC_Phone_Type1;
			}
			set
			{
				if ((this._VC_Phone_Type1 != value))
				{
					this.OnVC_Phone_Type1Changing(value);
					this._VC_Phone_Type1 = value;
					this.OnVC_Phone_Type1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone2", DbType="VarChar(20)")]
		public string VC_Phone2
		{
			get
			{
				return this._VC_Phone2;
			}
			set
			{
				if ((this._VC_Phone2 != value))
				{
					this.OnVC_Phone2Changing(value);
					this._VC_Phone2 = value;
					this.OnVC_Phone2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type2", DbType="VarChar(15)")]
		public string VC_Phone_Type2
		{
			get
			{
				return this._VC_Phone_Type2;
			}
			set
			{
				if ((this._VC_Phone_Type2 != value))
				{
					this.OnVC_Phone_Type2Changing(value);
					this._VC_Phone_Type2 = value;
					this.OnVC_Phone_Type2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone3", DbType="VarChar(20)")]
		public string VC_Phone3
		{
			get
			{
				return this._VC_Phone3;
			}
			set
			{
				if ((this._VC_Phone3 != value))
				{
					this.OnVC_Phone3Changing(value);
					this._VC_Phone3 = value;
					this.OnVC_Phone3Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type3", DbType="VarChar(15)")]
		public string VC_Phone_Type3
		{
			get
			{
				return this._VC_Phone_Type3;
			}
			set
			{
				if ((this._VC_Phone_Type3 != value))
				{
					this.OnVC_Phone_Type3Changing(value);
					this._VC_Phone_Type3 = value;
					this.OnVC_Phone_Type3Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email_ID", DbType="VarChar(100)")]
		public string VC_Email_ID
		{
			get
			{
				return this._VC_Email_ID;
			}
			set
			{
				if ((this._VC_Email_ID != value))
				{
					this.OnVC_Email_IDChanging(value);
					this._VC_Email_ID = value;
					this.OnVC_Email_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Role", DbType="VarChar(50)")]
		public string VC_Role
		{
			get
			{
				return this._VC_Role;
			}
			set
			{
				if ((this._VC_Role != value))
				{
					this.OnVC_RoleChanging(value);
					this._VC_Role = value;
					this.OnVC_RoleChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Comment", DbType="VarChar(3000)")]
		public string VC_Comment
		{
			get
			{
				return this._VC_Comment;
			}
			set
			{
				// Same compare-then-hook pattern as every other setter here. No change event is
				// raised, so any reaction to a change has to live in the partial hooks.
				if ((this._VC_Comment != value))
				{
					this.OnVC_CommentChanging(value);
					this._VC_Comment = value;
					this.OnVC_CommentChanged();
				}
			}
		}
    }
}
#pragma warning restore 1591
