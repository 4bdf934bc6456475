/*
 * Maps rows of dbo.tbl_TimeSheet_Role for LINQ to SQL with two NVarChar(20) string columns.
 * Setters skip an equal value; otherwise they call the Changing hook, write the field and call the
 * Changed hook. With no change events and no primary key column, LINQ to SQL can read these rows
 * but cannot insert, update or delete them through SubmitChanges.
 */
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_TimeSheet_Role")]
    public partial class tbl_TimeSheet_Role
	{
		
		private string _VC_Name;
		
		private string _VC_Role;
		
    	#region Extensibility Method Definitions
		partial void OnCreated();
		partial void VC_NameChanging(string value);
		partial void VC_NameChanged();
		partial void VC_RoleChanging(string value);
		partial void VC_RoleChanged();
		#endregion
		
		public tbl_TimeSheet_Role()
		{
			OnCreated();
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="NVarChar(20)")]
		public string VC_Name
		{
			get
			{
				return this._VC_Name;
			}
			set
			{
				if ((this._VC_Name != value))
				{
					this.VC_NameChanging(value);
					this._VC_Name = value;
					this.VC_NameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Role", DbType="NVarChar(20)")]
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
					this.VC_RoleChanging(value);
					this._VC_Role = value;
					this.VC_RoleChanged();
				}
			}
		}
	}
}
