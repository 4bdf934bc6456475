/*
 * Receives one row of a stored procedure result: a comment, three short strings and an optional
 * timestamp. LINQ to SQL matches result columns to these properties by name and stores each value
 * in its Storage field. The setters raise no change notification.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	public partial class prc_GetInformativeQueriesResult
	{
		
		private string _Comment;
		
		private string _Dos;
		
		private string _Name;
		
		private string _createdBy;
		
		/// <summary>
		/// Nullable because the SmallDateTime column may be NULL, so a missing value reads as null
		/// rather than DateTime.MinValue.
		/// </summary>
		private System.Nullable<System.DateTime> _createdOn;
		
		public prc_GetInformativeQueriesResult()
		{
		}
		
		/// <summary>
		/// Holds up to 5000 characters, the widest string column in this type.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Comment", DbType="VarChar(5000)")]
		public string Comment
		{
			get
			{
				return this._Comment;
			}
			set
			{
				if ((this._Comment != value))
				{
					this._Comment = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Dos", DbType="VarChar(10)")]
		public string Dos
		{
			get
			{
				return this._Dos;
			}
			set
			{
				if ((this._Dos != value))
				{
					this._Dos = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Name", DbType="VarChar(101)")]
		public string Name
		{
			get
			{
				return this._Name;
			}
			set
			{
				if ((this._Name != value))
				{
					this._Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_createdBy", DbType="VarChar(50)")]
		public string createdBy
		{
			get
			{
				return this._createdBy;
			}
			set
			{
				if ((this._createdBy != value))
				{
					this._createdBy = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_createdOn", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> createdOn
		{
			get
			{
				return this._createdOn;
			}
			set
			{
				// This is a lifted comparison: null against null counts as equal and skips the
				// store, while null against any date counts as a change.
				if ((this._createdOn != value))
				{
					this._createdOn = value;
				}
			}
		}
	}
}
