/*
 * Maps rows of the dbo.tbl_App_FTP_Errors table to objects for LINQ to SQL. Each row names a file
 * and holds an error text, optional client and appointment numbers, and a creation time.
 */
namespace ERAReader.DAL.DataAccess
{
    using System;
    using System.Data.Linq;
    using System.Data.Linq.Mapping;

    /// <summary>
    /// The table name ends in Errors while the class name does not. LINQ to SQL uses only the Name
    /// given here, so renaming the class does not change the table it queries.
    /// </summary>
    [global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_App_FTP_Errors")]
    public class tbl_App_FTP_Error
    {
		
		private decimal _ID;
		
		private string _FTPFileName;
		
		private string _Error;
		
		private System.Nullable<decimal> _ClientID;
		
		private System.Nullable<decimal> _AppointmentID;
		
		private System.Nullable<System.DateTime> _Created_On;
		
		public tbl_App_FTP_Error()
		{
		}
		
		/// <summary>
		/// ID is filled by the database as an identity. IsDbGenerated keeps LINQ to SQL from
		/// sending a value set here, and the column is not marked IsPrimaryKey.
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_FTPFileName", DbType="VarChar(100)")]
		public string FTPFileName
		{
			get
			{
				return this._FTPFileName;
			}
			set
			{
				if ((this._FTPFileName != value))
				{
					this._FTPFileName = value;
				}
			}
		}
		
		/// <summary>
		/// FTPFileName and Error are limited to 100 characters in the database only; the properties
		/// accept longer text.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Error", DbType="VarChar(100)")]
		public string Error
		{
			get
			{
				return this._Error;
			}
			set
			{
				if ((this._Error != value))
				{
					this._Error = value;
				}
			}
		}
		
		/// <summary>
		/// ClientID and AppointmentID are nullable whole numbers of up to 18 digits. Null stands
		/// for a NULL column.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ClientID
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AppointmentID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> AppointmentID
		{
			get
			{
				return this._AppointmentID;
			}
			set
			{
				if ((this._AppointmentID != value))
				{
					this._AppointmentID = value;
				}
			}
		}
		
		/// <summary>
		/// Created_On uses full DateTime precision, unlike the SmallDateTime columns of the
		/// duplicate-patient and audit tables in this namespace.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Created_On
		{
			get
			{
				return this._Created_On;
			}
			set
			{
				if ((this._Created_On != value))
				{
					this._Created_On = value;
				}
			}
		}
    }
}
