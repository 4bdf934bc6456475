/*
 * Maps rows of dbo.tbl_Client_HealingClassification for LINQ to SQL, tying a client and an
 * optional client provider to a classification and a color. Rows are loaded by writing columns
 * directly into the fields named by Storage; the setters assign only when the value changes.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_HealingClassification")]
	public class tbl_Client_HealingClassification
	{
		/// <summary>
		/// Identity key filled by the database, 0 on a new object until inserted.
		/// </summary>
		private decimal _ID;
		
		/// <summary>
		/// Non-nullable decimal to match NOT NULL, so an object where it is never set is inserted
		/// with 0, not NULL.
		/// </summary>
		private decimal _HealingClassificationID;
		
		private decimal _ClientID;
		
		/// <summary>
		/// Nullable, unlike ClientID, so a row can carry no provider.
		/// </summary>
		private System.Nullable<decimal> _ClientProviderID;
		
		private string _ColorCode;
		
		private string _ColorName;

		public tbl_Client_HealingClassification()
		{
		}
		
		/// <summary>
		/// AutoSync.Always reads the generated value back into _ID after inserts and updates.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				if ((this._ID != value))
				{
					this._ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HealingClassificationID", DbType="Decimal(18,0) NOT NULL")]
		public decimal HealingClassificationID
		{
			get
			{
				return this._HealingClassificationID;
			}
			set
			{
				if ((this._HealingClassificationID != value))
				{
					this._HealingClassificationID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0) NOT NULL")]
		public decimal ClientID
		{
			get
			{
				return this._ClientID;
			}
			set
			{
				if ((this._ClientID != value))
				{
					this._ClientID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientProviderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ClientProviderID
		{
			get
			{
				return this._ClientProviderID;
			}
			set
			{
				if ((this._ClientProviderID != value))
				{
					this._ClientProviderID = value;
				}
			}
		}
		
		/// <summary>
		/// Color code text up to 10 characters; its format is not checked here.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ColorCode", DbType="VarChar(10)")]
		public string ColorCode
		{
			get
			{
				return this._ColorCode;
			}
			set
			{
				if ((this._ColorCode != value))
				{
					this._ColorCode = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ColorName", DbType="VarChar(50)")]
		public string ColorName
		{
			get
			{
				return this._ColorName;
			}
			set
			{
				if ((this._ColorName != value))
				{
					this._ColorName = value;
				}
			}
		}
	}
}
