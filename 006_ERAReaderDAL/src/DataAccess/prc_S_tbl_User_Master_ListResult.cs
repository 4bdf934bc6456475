/*
 * Declares a LINQ to SQL row type for a result with nineteen columns: one non-nullable decimal,
 * fifteen strings and three nullable bit flags. The mapper creates each instance through the
 * parameterless constructor and writes values into the private fields named by Storage, bypassing
 * the setters. Code that reads a list of these rows therefore sees exactly what the columns held.
 * The setters serve callers that build or adjust rows themselves; each stores a value only when it
 * differs from the current one and raises no notification. Nothing checks the VarChar lengths or
 * how the flags combine.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
    using System;
	
	
	public partial class prc_S_tbl_User_Master_ListResult
	{
		
		/// <summary>
		/// Non-nullable decimal for a Decimal(18,0) NOT NULL column; it holds whole numbers from
		/// the database and reads 0 on an instance built in code.
		/// </summary>
		private decimal _N_ID;
		
		private string _VC_Work_Group;
		
		private string _VC_Code;
		
		private string _VC_Last_Name;
		
		private string _VC_First_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Login_ID;
		
		private string _VC_Password;
		
		private string _VC_Question;
		
		private string _VC_Answer;
		
		private string _VC_Designation;
		
		private string _VC_Phone;
		
		private string _VC_Fax;
		
		private string _VC_Email;
		
		private string _VC_Remark;
		
		/// <summary>
		/// The three Bit columns map to bool?, so a database NULL stays distinct from false.
		/// </summary>
		private System.Nullable<bool> _B_Is_Admin;
		
		private System.Nullable<bool> _B_Is_Active;
		
		private System.Nullable<bool> _B_Is_Deleted;

		private string _VC_IP_Address;

		/// <summary>
		/// Parameterless constructor used by the mapper; all strings and flags start null and N_ID
		/// starts at 0.
		/// </summary>
		public prc_S_tbl_User_Master_ListResult()
		{
		}
		
		/// <summary>
		/// The NOT NULL in DbType matches the non-nullable C# type, so this is the one column that
		/// always arrives with a value.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_ID
		{
			get
			{
				return this._N_ID;
			}
			set
			{
				if ((this._N_ID != value))
				{
					this._N_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Work_Group", DbType="VarChar(50)")]
		public string VC_Work_Group
		{
			get
			{
				return this._VC_Work_Group;
			}
			set
			{
				if ((this._VC_Work_Group != value))
				{
					this._VC_Work_Group = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Code", DbType="VarChar(50)")]
		public string VC_Code
		{
			get
			{
				return this._VC_Code;
			}
			set
			{
				if ((this._VC_Code != value))
				{
					this._VC_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(50)")]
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
					this._VC_Last_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(50)")]
		public string VC_First_Name
		{
			get
			{
				return this._VC_First_Name;
			}
			set
			{
				if ((this._VC_First_Name != value))
				{
					this._VC_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Middle_Name", DbType="VarChar(50)")]
		public string VC_Middle_Name
		{
			get
			{
				return this._VC_Middle_Name;
			}
			set
			{
				if ((this._VC_Middle_Name != value))
				{
					this._VC_Middle_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Login_ID", DbType="VarChar(50)")]
		public string VC_Login_ID
		{
			get
			{
				return this._VC_Login_ID;
			}
			set
			{
				if ((this._VC_Login_ID != value))
				{
					this._VC_Login_ID = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(200), twice the VarChar(100) of VC_Answer and VC_Remark; the setter stores
		/// longer strings unchanged, with no truncation in this class.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Password", DbType="VarChar(200)")]
		public string VC_Password
		{
			get
			{
				return this._VC_Password;
			}
			set
			{
				if ((this._VC_Password != value))
				{
					this._VC_Password = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Question", DbType="VarChar(200)")]
		public string VC_Question
		{
			get
			{
				return this._VC_Question;
			}
			set
			{
				if ((this._VC_Question != value))
				{
					this._VC_Question = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Answer", DbType="VarChar(100)")]
		public string VC_Answer
		{
			get
			{
				return this._VC_Answer;
			}
			set
			{
				if ((this._VC_Answer != value))
				{
					this._VC_Answer = value;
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
					this._VC_Designation = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone", DbType="VarChar(50)")]
		public string VC_Phone
		{
			get
			{
				return this._VC_Phone;
			}
			set
			{
				if ((this._VC_Phone != value))
				{
					this._VC_Phone = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Fax", DbType="VarChar(50)")]
		public string VC_Fax
		{
			get
			{
				return this._VC_Fax;
			}
			set
			{
				if ((this._VC_Fax != value))
				{
					this._VC_Fax = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email", DbType="VarChar(50)")]
		public string VC_Email
		{
			get
			{
				return this._VC_Email;
			}
			set
			{
				if ((this._VC_Email != value))
				{
					this._VC_Email = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Remark", DbType="VarChar(100)")]
		public string VC_Remark
		{
			get
			{
				return this._VC_Remark;
			}
			set
			{
				if ((this._VC_Remark != value))
				{
					this._VC_Remark = value;
				}
			}
		}
		
		/// <summary>
		/// Code testing these flags must cope with null: B_Is_Admin == true is false for both false
		/// and null, while B_Is_Admin != false is true for null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Admin", DbType="Bit")]
		public System.Nullable<bool> B_Is_Admin
		{
			get
			{
				return this._B_Is_Admin;
			}
			set
			{
				// Lifted != on bool?: changing null to false stores false, because null != false
				// is true; assigning false a second time leaves the field untouched.
				if ((this._B_Is_Admin != value))
				{
					this._B_Is_Admin = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Active", DbType="Bit")]
		public System.Nullable<bool> B_Is_Active
		{
			get
			{
				return this._B_Is_Active;
			}
			set
			{
				if ((this._B_Is_Active != value))
				{
					this._B_Is_Active = value;
				}
			}
		}
		
		/// <summary>
		/// Three independent flags; nothing here stops a row from being both active and deleted, so
		/// any such rule lives outside this type.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this._B_Is_Deleted = value;
				}
			}
		}
		
		/// <summary>
		/// Declared after the flags; LINQ to SQL binds by the member name, since no Name is given
		/// in the attribute, so declaration order does not affect mapping.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_IP_Address", DbType="VarChar(50)")]
		public string VC_IP_Address
		{
			get
			{
				return this._VC_IP_Address;
			}
			set
			{
				if ((this._VC_IP_Address != value))
				{
					this._VC_IP_Address = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
