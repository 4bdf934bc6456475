/*
 * Declares a LINQ to SQL row type with six columns: a required byte identifier, a name string and
 * four nullable bit flags. The mapper constructs instances with the parameterless constructor and
 * fills the Storage fields, and callers read the flags row by row. Setters store only changed
 * values and raise nothing.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
    using System;
	
	
	public partial class prc_S_tbl_User_Privileges_tbl_Module_MasterResult
	{
		
		/// <summary>
		/// byte matches the TinyInt NOT NULL column, so values range from 0 to 255; an instance
		/// built in code starts at 0.
		/// </summary>
		private byte _TI_Module_ID;
		
		private string _VC_Module_Name;
		
		/// <summary>
		/// All four flags are bool?, backed by Bit columns without NOT NULL, so each can be true,
		/// false or null.
		/// </summary>
		private System.Nullable<bool> _B_Allow_Create;
		
		private System.Nullable<bool> _B_Allow_Edit;
		
		private System.Nullable<bool> _B_Allow_Delete;
		
		private System.Nullable<bool> _B_Allow_View;
		
		public prc_S_tbl_User_Privileges_tbl_Module_MasterResult()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TI_Module_ID", DbType="TinyInt NOT NULL")]
		public byte TI_Module_ID
		{
			get
			{
				return this._TI_Module_ID;
			}
			set
			{
				if ((this._TI_Module_ID != value))
				{
					this._TI_Module_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Module_Name", DbType="VarChar(50)")]
		public string VC_Module_Name
		{
			get
			{
				return this._VC_Module_Name;
			}
			set
			{
				if ((this._VC_Module_Name != value))
				{
					this._VC_Module_Name = value;
				}
			}
		}
		
		/// <summary>
		/// Whether null means allowed or denied is left to the caller; for example,
		/// B_Allow_Create.GetValueOrDefault() yields false for null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Allow_Create", DbType="Bit")]
		public System.Nullable<bool> B_Allow_Create
		{
			get
			{
				return this._B_Allow_Create;
			}
			set
			{
				if ((this._B_Allow_Create != value))
				{
					this._B_Allow_Create = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Allow_Edit", DbType="Bit")]
		public System.Nullable<bool> B_Allow_Edit
		{
			get
			{
				return this._B_Allow_Edit;
			}
			set
			{
				if ((this._B_Allow_Edit != value))
				{
					this._B_Allow_Edit = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Allow_Delete", DbType="Bit")]
		public System.Nullable<bool> B_Allow_Delete
		{
			get
			{
				return this._B_Allow_Delete;
			}
			set
			{
				if ((this._B_Allow_Delete != value))
				{
					this._B_Allow_Delete = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Allow_View", DbType="Bit")]
		public System.Nullable<bool> B_Allow_View
		{
			get
			{
				return this._B_Allow_View;
			}
			set
			{
				if ((this._B_Allow_View != value))
				{
					this._B_Allow_View = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
