/*
 * Maps rows of dbo.tbl_271_Temp for LINQ to SQL. Each row is numbered by the database and holds
 * one text value of up to 8000 characters and a user ID of up to 200.
 */
namespace ERAReader.DAL.DataAccess
{
    using System;
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_271_Temp")]
    public class tbl_271_Temp
    {
		
		private decimal _N_ID;
		
		private string _VC_Value;
		
		private string _VC_User_ID;
		
		public tbl_271_Temp()
		{
		}
		
		/// <summary>
		/// N_ID is a database identity holding whole numbers of up to 18 digits. Because
		/// IsDbGenerated is set, LINQ to SQL never sends a value assigned here. The column is not
		/// marked as the primary key.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Value", DbType="VarChar(8000)")]
		public string VC_Value
		{
			get
			{
				return this._VC_Value;
			}
			set
			{
				if ((this._VC_Value != value))
				{
					this._VC_Value = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(200)")]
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
					this._VC_User_ID = value;
				}
			}
		}
    }
}
