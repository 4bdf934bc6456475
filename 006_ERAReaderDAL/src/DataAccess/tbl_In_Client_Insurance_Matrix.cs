/*
 * Maps each row of the dbo.tbl_In_Client_Insurance_Matrix table to one object for LINQ to SQL.
 * Every column is a property over a private field, and each Storage setting points LINQ to SQL at
 * that field. The database fills in the identity key.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;
namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_Insurance_Matrix")]
	public class tbl_In_Client_Insurance_Matrix
	{
		
		private decimal _N_IM_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private System.Nullable<decimal> _N_Insurance_IDF;
		
		private string _VC_PIN;
		
		private System.Nullable<System.DateTime> _SDT_Participation_Date;
		
		private System.Nullable<System.DateTime> _SDT_Termination_Date;
		
		public tbl_In_Client_Insurance_Matrix()
		{
		}
		
		/// <summary>
		/// The database assigns this identity on insert, and AutoSync.Always makes LINQ to SQL read
		/// the value back into _N_IM_ID after each insert and update, so a newly built object holds
		/// 0 here until its changes are submitted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_IM_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_IM_ID
		{
			get
			{
				return this._N_IM_ID;
			}
			set
			{
				if ((this._N_IM_ID != value))
				{
					this._N_IM_ID = value;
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
				// Assigns only when the value differs, and the comparison on nullable decimals is
				// lifted: null against null counts as equal and is skipped, while null against 5
				// counts as a change.
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Insurance_IDF
		{
			get
			{
				return this._N_Insurance_IDF;
			}
			set
			{
				if ((this._N_Insurance_IDF != value))
				{
					this._N_Insurance_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PIN", DbType="VarChar(50)")]
		public string VC_PIN
		{
			get
			{
				return this._VC_PIN;
			}
			set
			{
				if ((this._VC_PIN != value))
				{
					this._VC_PIN = value;
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime has a narrower range than DateTime and keeps only whole minutes, so a time
		/// with seconds is not stored as given.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Participation_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Participation_Date
		{
			get
			{
				return this._SDT_Participation_Date;
			}
			set
			{
				if ((this._SDT_Participation_Date != value))
				{
					this._SDT_Participation_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Termination_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Termination_Date
		{
			get
			{
				return this._SDT_Termination_Date;
			}
			set
			{
				if ((this._SDT_Termination_Date != value))
				{
					this._SDT_Termination_Date = value;
				}
			}
		}
	}
}
