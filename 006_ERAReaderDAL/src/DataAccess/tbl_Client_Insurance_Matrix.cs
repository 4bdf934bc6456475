/*
 * Maps rows of dbo.tbl_Client_Insurance_Matrix for LINQ to SQL, linking a client to an insurance
 * with an identifier and participation and termination dates. The DataContext loads columns into
 * the fields named by Storage, and the setters assign only on a change. No rule ties the two dates
 * to each other.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_Insurance_Matrix")]
	public class tbl_Client_Insurance_Matrix
	{
		/// <summary>
		/// Identity key, 0 until the object is inserted and the generated value is read back.
		/// </summary>
		private decimal _N_IM_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		/// <summary>
		/// Nullable like the client reference, so either link can be NULL.
		/// </summary>
		private System.Nullable<decimal> _N_Insurance_IDF;
		
		private string _VC_PIN;
		
		/// <summary>
		/// SmallDateTime covers 1900-01-01 to 2079-06-06 at minute precision, so 10:15:40 is stored
		/// as 10:16, and DateTime.MinValue lies outside that range.
		/// </summary>
		private System.Nullable<System.DateTime> _SDT_Participation_Date;
		
		/// <summary>
		/// Nullable; null leaves the termination column NULL.
		/// </summary>
		private System.Nullable<System.DateTime> _SDT_Termination_Date;
		
		public tbl_Client_Insurance_Matrix()
		{
		}
		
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Participation_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Participation_Date
		{
			get
			{
				return this._SDT_Participation_Date;
			}
			set
			{
				// Lifted DateTime? comparison: null to null skips the assignment, and times
				// differing only in seconds still count as different here before the database
				// rounds them.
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
