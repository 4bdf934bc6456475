/*
 * Maps one row of dbo.tbl_Patient_Doc_Attachments for LINQ to SQL: a patient key, a description, a
 * MIME type, a creation date, and the stored file's path and name. The column attributes tell the
 * DataContext which private field backs each column, and it reads and writes those fields directly
 * through Storage. The class raises no change notifications, so LINQ to SQL has to keep a copy of
 * each loaded row's original values to work out what changed.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Doc_Attachments")]
	public class tbl_Patient_Doc_Attachment
	{
		
		private decimal _N_Doc_ID;
		
		/// <summary>
		/// Nullable, so an attachment row can exist with no patient; no association object is
		/// mapped, so this raw key is the only link to a patient.
		/// </summary>
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private string _VC_Attachment_Desc;
		
		private string _VC_Attachment_Mime_Type;
		
		private System.Nullable<System.DateTime> _SDT_Attachment_Creation_Date;
		
		private string _VC_Attachment_File_Path;
		
		private string _VC_Attachment_File_Name;
		
		public tbl_Patient_Doc_Attachment()
		{
		}
		
		/// <summary>
		/// IsDbGenerated leaves this value out of the INSERT, and AutoSync.Always makes LINQ to SQL
		/// read the column back after both inserts and updates, so any value set in code is
		/// replaced by the database's.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Doc_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Doc_ID
		{
			get
			{
				return this._N_Doc_ID;
			}
			set
			{
				if ((this._N_Doc_ID != value))
				{
					this._N_Doc_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_IDF
		{
			get
			{
				return this._N_Patient_IDF;
			}
			set
			{
				if ((this._N_Patient_IDF != value))
				{
					this._N_Patient_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Attachment_Desc", DbType="VarChar(200)")]
		public string VC_Attachment_Desc
		{
			get
			{
				return this._VC_Attachment_Desc;
			}
			set
			{
				if ((this._VC_Attachment_Desc != value))
				{
					this._VC_Attachment_Desc = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Attachment_Mime_Type", DbType="VarChar(20)")]
		public string VC_Attachment_Mime_Type
		{
			get
			{
				return this._VC_Attachment_Mime_Type;
			}
			set
			{
				if ((this._VC_Attachment_Mime_Type != value))
				{
					this._VC_Attachment_Mime_Type = value;
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime keeps only whole minutes and covers a narrower range than DateTime, so
		/// 10:15:40 comes back as 10:16 after a save and reload.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Attachment_Creation_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Attachment_Creation_Date
		{
			get
			{
				return this._SDT_Attachment_Creation_Date;
			}
			set
			{
				if ((this._SDT_Attachment_Creation_Date != value))
				{
					this._SDT_Attachment_Creation_Date = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Attachment_File_Path", DbType="VarChar(200)")]
		public string VC_Attachment_File_Path
		{
			get
			{
				return this._VC_Attachment_File_Path;
			}
			set
			{
				if ((this._VC_Attachment_File_Path != value))
				{
					this._VC_Attachment_File_Path = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Attachment_File_Name", DbType="VarChar(100)")]
		public string VC_Attachment_File_Name
		{
			get
			{
				return this._VC_Attachment_File_Name;
			}
			set
			{
				if ((this._VC_Attachment_File_Name != value))
				{
					this._VC_Attachment_File_Name = value;
				}
			}
		}
	}
}
