/*
 * Maps rows of dbo.tbl_migration_Secondary_type to plain objects through LINQ to SQL. Each row has
 * a nullable numeric N_Patient_ID and ins_id, plus text for type, case, name, policy, group,
 * capitated, effective and termination dates, pcpoffice and sub_char. The class only stores
 * values: LINQ to SQL fills the backing fields named in each Storage setting, and the setters
 * simply skip writes that would not change anything. Its columns and DbTypes match
 * tbl_migration_Tertiary_type and tbl_migration_primary_type one for one.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System;
	/// <summary>
	/// No property is marked IsPrimaryKey. LINQ to SQL therefore allows reading this table through
	/// the type but refuses inserts, updates and deletes from a DataContext.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_migration_Secondary_type")]
	public class tbl_migration_Secondary_type
	{
		/// <summary>
		/// The numeric ids are Nullable&lt;decimal&gt;, so a NULL in the database comes through as
		/// null rather than 0.
		/// </summary>
		private System.Nullable<decimal> _N_Patient_ID;
		private string _ins_type;
		private string _case_num;
		private string _ins_name;
		private System.Nullable<decimal> _ins_id;
		private string _policy_num;
		private string _group_num;
		private string _capitated;
		private string _effective_date;
		private string _termination_date;
		private string _pcpoffice;
		private string _sub_char;
		public tbl_migration_Secondary_type()
		{
		}
		
		/// <summary>
		/// Decimal(18,0) holds whole numbers up to 18 digits. The lifted != treats null and null as
		/// equal and null versus 0 as different, so setting 0 on an unset id stores 0.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_ID
		{
			get
			{
				return this._N_Patient_ID;
			}
			set
			{
				if ((this._N_Patient_ID != value))
				{
					this._N_Patient_ID = value;
				}
			}
		}

        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_ins_type", DbType = "VarChar(50)")]
		public string ins_type
		{
			get
			{
				return this._ins_type;
			}
			set
			{
				if ((this._ins_type != value))
				{
					this._ins_type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_case_num", DbType="VarChar(50)")]
		public string case_num
		{
			get
			{
				return this._case_num;
			}
			set
			{
				if ((this._case_num != value))
				{
					this._case_num = value;
				}
			}
		}
		
		/// <summary>
		/// ins_name is the only text column widened to VarChar(100). All the other text columns in
		/// this table are VarChar(50).
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ins_name", DbType="VarChar(100)")]
		public string ins_name
		{
			get
			{
				return this._ins_name;
			}
			set
			{
				if ((this._ins_name != value))
				{
					this._ins_name = value;
				}
			}
		}
		
        [global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_ins_id", DbType = "Decimal(18,0)")]
		public System.Nullable<decimal> ins_id
		{
			get
			{
				return this._ins_id;
			}
			set
			{
				if ((this._ins_id != value))
				{
					this._ins_id = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_policy_num", DbType="VarChar(50)")]
		public string policy_num
		{
			get
			{
				return this._policy_num;
			}
			set
			{
				if ((this._policy_num != value))
				{
					this._policy_num = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_group_num", DbType="VarChar(50)")]
		public string group_num
		{
			get
			{
				return this._group_num;
			}
			set
			{
				if ((this._group_num != value))
				{
					this._group_num = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_capitated", DbType="VarChar(50)")]
        public string capitated
		{
			get
			{
				return this._capitated;
			}
			set
			{
				if ((this._capitated != value))
				{
					this._capitated = value;
				}
			}
		}
		
		/// <summary>
		/// The effective and termination dates are kept as VarChar(50) text. Nothing here parses or
		/// validates them, so the caller handles the format and any null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_effective_date", DbType="VarChar(50)")]
		public string effective_date
		{
			get
			{
				return this._effective_date;
			}
			set
			{
				if ((this._effective_date != value))
				{
					this._effective_date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_termination_date", DbType="VarChar(50)")]
		public string termination_date
		{
			get
			{
				return this._termination_date;
			}
			set
			{
				if ((this._termination_date != value))
				{
					this._termination_date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_pcpoffice", DbType="VarChar(50)")]
		public string pcpoffice
		{
			get
			{
				return this._pcpoffice;
			}
			set
			{
				if ((this._pcpoffice != value))
				{
					this._pcpoffice = value;
				}
			}
		}
		
		/// <summary>
		/// sub_char is mapped like the other text columns: a nullable VarChar(50), written only
		/// when the new value differs.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_sub_char", DbType="VarChar(50)")]
		public string sub_char
		{
			get
			{
				return this._sub_char;
			}
			set
			{
				if ((this._sub_char != value))
				{
					this._sub_char = value;
				}
			}
		}
	}
}
