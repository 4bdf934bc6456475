/*
 * Maps rows of dbo.tbl_AAA_Code to objects for LINQ to SQL. Each row pairs a nullable numeric code
 * with a description of up to 200 characters.
 */
namespace ERAReader.DAL.DataAccess
{
    using System;
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_AAA_Code")]
    public class tbl_AAA_Code
    {
		
		private decimal _N_AAA_ID;
		
		private System.Nullable<decimal> _N_AAA_Code;
		
		private string _VC_AAA_DESC;
		
		public tbl_AAA_Code()
		{
		}
		
		/// <summary>
		/// N_AAA_ID is an identity filled by the database; it is the row number, separate from
		/// N_AAA_Code. It is not declared as the primary key, so LINQ to SQL can read these rows
		/// but not write them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_AAA_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_AAA_ID
		{
			get
			{
				return this._N_AAA_ID;
			}
			set
			{
				if ((this._N_AAA_ID != value))
				{
					this._N_AAA_ID = value;
				}
			}
		}
		
		/// <summary>
		/// The lifted != treats null versus any number as a change and null versus null as equal. A
		/// number set here must be whole and fit in 18 digits to match Decimal(18,0).
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_AAA_Code", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_AAA_Code
		{
			get
			{
				return this._N_AAA_Code;
			}
			set
			{
				if ((this._N_AAA_Code != value))
				{
					this._N_AAA_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_AAA_DESC", DbType="VarChar(200)")]
		public string VC_AAA_DESC
		{
			get
			{
				return this._VC_AAA_DESC;
			}
			set
			{
				if ((this._VC_AAA_DESC != value))
				{
					this._VC_AAA_DESC = value;
				}
			}
		}
    }
}
