/*
 * Maps dbo.tbl_Industry_Codes rows to LINQ to SQL objects: an identity column, a nullable numeric
 * code and a name. It uses the same compare-then-hook setters with no change notifications.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;
namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Industry_Codes")]
	public partial class tbl_Industry_Code
	{
		
		private decimal _N_Ind_ID;
		
		private System.Nullable<decimal> _N_Ind_Code;
		
		private string _VC_Ind_Name;
		
		#region Extensibility Method Definitions
		partial void OnCreated();
		partial void OnN_Ind_IDChanging(decimal value);
		partial void OnN_Ind_IDChanged();
		partial void OnN_Ind_CodeChanging(System.Nullable<decimal> value);
		partial void OnN_Ind_CodeChanged();
		partial void OnVC_Ind_NameChanging(string value);
		partial void OnVC_Ind_NameChanged();
		#endregion
		
		public tbl_Industry_Code()
		{
			OnCreated();
		}
		
		/// <summary>
		/// Database-generated identity, read back after both insert and update. As with the
		/// client-user mapping, no member sets IsPrimaryKey, so LINQ to SQL allows queries on this
		/// type but not inserts, updates or deletes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Ind_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Ind_ID
		{
			get
			{
				return this._N_Ind_ID;
			}
			set
			{
				if ((this._N_Ind_ID != value))
				{
					this.OnN_Ind_IDChanging(value);
					this._N_Ind_ID = value;
					this.OnN_Ind_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Ind_Code", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Ind_Code
		{
			get
			{
				return this._N_Ind_Code;
			}
			set
			{
				// A code of null and a code of 0 compare unequal, so switching between them runs
				// both hooks.
				if ((this._N_Ind_Code != value))
				{
					this.OnN_Ind_CodeChanging(value);
					this._N_Ind_Code = value;
					this.OnN_Ind_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ind_Name", DbType="VarChar(50)")]
		public string VC_Ind_Name
		{
			get
			{
				return this._VC_Ind_Name;
			}
			set
			{
				if ((this._VC_Ind_Name != value))
				{
					this.OnVC_Ind_NameChanging(value);
					this._VC_Ind_Name = value;
					this.OnVC_Ind_NameChanged();
				}
			}
		}
    }
}
#pragma warning restore 1591
