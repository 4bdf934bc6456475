/*
 * Maps seven SQL Server tables in the dbo schema to LINQ to SQL entity classes, one class per
 * table, so a DataContext can query and materialize their rows. Each class is a flat row shape: a
 * private backing field per column, and a public property whose Column attribute names that field
 * as Storage. Each class has exactly one Decimal(18,0) identity column that the database
 * generates. The other columns are nullable strings, decimals, dates or bits. The N_..._IDF
 * columns are plain decimals with no Association attribute, so related rows must be joined
 * explicitly in queries.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	/// <summary>
	/// Binds the class to its table by the Name string, schema included;
	/// DataContext.GetTable&lt;tbl_Insurance_Attachment&gt;() resolves to this name. This short
	/// attribute form is the same TableAttribute the other classes spell out with global::, made
	/// available by the Mapping using directive.
	/// </summary>
	[Table(Name="dbo.tbl_Insurance_Attachments")]
	public class tbl_Insurance_Attachment
	{
		
		/// <summary>
		/// Holds the identity value. Like every decimal field, it starts at 0 in a new instance and
		/// only carries a real value after a row is read or an insert is submitted.
		/// </summary>
		private decimal _N_Insurance_Attachment_ID;
		
		private System.Nullable<decimal> _N_insurance_IDF;
		
		private string _VC_Insurance_Attachment_Desc;
		
		private string _VC_Insurance_Attachment_Mime_Type;
		
		/// <summary>
		/// Mapped to SmallDateTime, which has a narrower range than DateTime and keeps only minute
		/// precision. A value with seconds comes back rounded after a round trip, and a date
		/// outside that range fails when submitted.
		/// </summary>
		private System.Nullable<System.DateTime> _SDT_Insurance_Attachment_Creation_Date;
		
		private string _VC_Insurance_Attachment_File_Path;
		
		private string _VC_Insurance_Attachment_File_Name;
		
		private string _VC_Insurance_Attachment_Revision_Notes;
		
		private System.Nullable<System.DateTime> _VC_Insurance_Attachment_Revision_Date;
		
		/// <summary>
		/// Three states are possible: null, true and false. A check for "not deleted" written as ==
		/// false does not match null in C#, so null needs its own branch.
		/// </summary>
		private System.Nullable<bool> _B_Insurance_Attachment_Deleted;
		
		/// <summary>
		/// LINQ to SQL needs a public parameterless constructor to create instances when it
		/// materializes rows. It then fills the fields through the Storage mappings.
		/// </summary>
		public tbl_Insurance_Attachment()
		{
		}
		
		/// <summary>
		/// Storage makes LINQ to SQL read and write _N_Insurance_Attachment_ID directly, bypassing
		/// the setter. IsDbGenerated leaves the column out of INSERT statements. AutoSync.Always
		/// reads the generated value back into the field after inserts and updates. With no Name
		/// given, the mapped column name is the property name, so renaming the property changes
		/// which column is bound.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_Attachment_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Insurance_Attachment_ID
		{
			get
			{
				return this._N_Insurance_Attachment_ID;
			}
			set
			{
				// The setter only assigns when the value differs and raises no change
				// notification. The class implements no notifying interface, so LINQ to SQL finds
				// changes by comparing against its own snapshot at SubmitChanges. This guard
				// therefore only skips a redundant store: setting 5 over 5 does nothing.
				if ((this._N_Insurance_Attachment_ID != value))
				{
					this._N_Insurance_Attachment_ID = value;
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,0) has scale 0, so the column keeps whole numbers only. The type matches the
		/// identity columns, but no mapping ties it to any of them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_insurance_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_insurance_IDF
		{
			get
			{
				return this._N_insurance_IDF;
			}
			set
			{
				// Nullable comparison lifts != over the decimals. For null over null it is false
				// and nothing is stored; for null over 3, or 3 over 4, it is true and the value is
				// assigned.
				if ((this._N_insurance_IDF != value))
				{
					this._N_insurance_IDF = value;
				}
			}
		}
		
		/// <summary>
		/// The setter does not enforce the VarChar(200) length, so a longer string is accepted here
		/// and only fails when SQL Server receives it. VarChar is non-Unicode, so characters
		/// outside the column's code page may not survive a round trip.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Attachment_Desc", DbType="VarChar(200)")]
		public string VC_Insurance_Attachment_Desc
		{
			get
			{
				return this._VC_Insurance_Attachment_Desc;
			}
			set
			{
				// String != compares by ordinal value, not by reference. "pdf" over "PDF" counts
				// as a change and is stored, and null over "" also differs, so an empty string and
				// null stay distinct.
				if ((this._VC_Insurance_Attachment_Desc != value))
				{
					this._VC_Insurance_Attachment_Desc = value;
				}
			}
		}
		
		/// <summary>
		/// This is the narrowest text column in the class at 20 characters, so any value longer
		/// than 20 characters will not fit.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Attachment_Mime_Type", DbType="VarChar(20)")]
		public string VC_Insurance_Attachment_Mime_Type
		{
			get
			{
				return this._VC_Insurance_Attachment_Mime_Type;
			}
			set
			{
				if ((this._VC_Insurance_Attachment_Mime_Type != value))
				{
					this._VC_Insurance_Attachment_Mime_Type = value;
				}
			}
		}
		
		/// <summary>
		/// Date fields in this class behave alike: each is nullable, and a DateTime with seconds is
		/// stored to the minute.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Insurance_Attachment_Creation_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Insurance_Attachment_Creation_Date
		{
			get
			{
				return this._SDT_Insurance_Attachment_Creation_Date;
			}
			set
			{
				if ((this._SDT_Insurance_Attachment_Creation_Date != value))
				{
					this._SDT_Insurance_Attachment_Creation_Date = value;
				}
			}
		}
		
		/// <summary>
		/// The path and the file name are separate columns of 200 and 100 characters. Joining them
		/// is left to callers, and nothing here checks that the file exists.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Attachment_File_Path", DbType="VarChar(200)")]
		public string VC_Insurance_Attachment_File_Path
		{
			get
			{
				return this._VC_Insurance_Attachment_File_Path;
			}
			set
			{
				if ((this._VC_Insurance_Attachment_File_Path != value))
				{
					this._VC_Insurance_Attachment_File_Path = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Attachment_File_Name", DbType="VarChar(100)")]
		public string VC_Insurance_Attachment_File_Name
		{
			get
			{
				return this._VC_Insurance_Attachment_File_Name;
			}
			set
			{
				if ((this._VC_Insurance_Attachment_File_Name != value))
				{
					this._VC_Insurance_Attachment_File_Name = value;
				}
			}
		}
		
		/// <summary>
		/// At 5000 characters this is the largest text column in the class. The length is still not
		/// checked on assignment.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Attachment_Revision_Notes", DbType="VarChar(5000)")]
		public string VC_Insurance_Attachment_Revision_Notes
		{
			get
			{
				return this._VC_Insurance_Attachment_Revision_Notes;
			}
			set
			{
				if ((this._VC_Insurance_Attachment_Revision_Notes != value))
				{
					this._VC_Insurance_Attachment_Revision_Notes = value;
				}
			}
		}
		
		/// <summary>
		/// Despite the VC_ prefix, this is a nullable DateTime mapped to SmallDateTime, so it takes
		/// DateTime values, not strings.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Attachment_Revision_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> VC_Insurance_Attachment_Revision_Date
		{
			get
			{
				return this._VC_Insurance_Attachment_Revision_Date;
			}
			set
			{
				if ((this._VC_Insurance_Attachment_Revision_Date != value))
				{
					this._VC_Insurance_Attachment_Revision_Date = value;
				}
			}
		}
		
		/// <summary>
		/// Bit maps to a nullable bool, so an unset row reads as null rather than false.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Insurance_Attachment_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Insurance_Attachment_Deleted
		{
			get
			{
				return this._B_Insurance_Attachment_Deleted;
			}
			set
			{
				if ((this._B_Insurance_Attachment_Deleted != value))
				{
					this._B_Insurance_Attachment_Deleted = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Same pattern as the attachment class, bound to dbo.tbl_Insurance_Contacts. Up to three phone
	/// numbers are held as numbered column pairs, so a fourth number cannot be stored without a new
	/// column and property.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Insurance_Contacts")]
	public class tbl_Insurance_Contact
	{
		
		private decimal _N_Insurance_Contact_ID;
		
		private System.Nullable<decimal> _N_insurance_IDF;
		
		private string _VC_Contact_First_Name;
		
		private string _VC_Contact_Last_Name;
		
		private string _VC_Contact_Designation;
		
		private string _VC_Contact_Email_ID;
		
		/// <summary>
		/// Each number is paired with a type column only by its name suffix: Phone with Phone_Type,
		/// Phone2 with Phone_Type2, Phone3 with Phone_Type3. Nothing enforces that both halves of a
		/// pair are set together.
		/// </summary>
		private string _VC_Insurance_Phone;
		
		/// <summary>
		/// Type text is capped at 15 characters against 20 for the number itself.
		/// </summary>
		private string _VC_Insurance_Phone_Type;
		
		private string _VC_Insurance_Phone2;
		
		private string _VC_Insurance_Phone_Type2;
		
		private string _VC_Insurance_Phone3;
		
		private string _VC_Insurance_Phone_Type3;
		
		private string _VC_Insurance_Fax;
		
		/// <summary>
		/// A nullable decimal with the same Decimal(18,0) type as N_Insurance_Location_ID in
		/// tbl_Insurance_Location. No association is mapped, so finding the matching location row
		/// takes an explicit join or lookup.
		/// </summary>
		private System.Nullable<decimal> _N_Insurance_Location_IDF;
		
		private string _VC_Insurance_Cont_Memo;
		
		private System.Nullable<bool> _B_Contact_Deleted;
		
		public tbl_Insurance_Contact()
		{
		}
		
		/// <summary>
		/// Generated by the database and read back after insert; any value assigned before
		/// SubmitChanges is left out of the INSERT.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_Contact_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Insurance_Contact_ID
		{
			get
			{
				return this._N_Insurance_Contact_ID;
			}
			set
			{
				if ((this._N_Insurance_Contact_ID != value))
				{
					this._N_Insurance_Contact_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_insurance_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_insurance_IDF
		{
			get
			{
				return this._N_insurance_IDF;
			}
			set
			{
				// A null here compares equal to null and unequal to any number, so clearing an
				// already-null value stores nothing.
				if ((this._N_insurance_IDF != value))
				{
					this._N_insurance_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Contact_First_Name", DbType="VarChar(50)")]
		public string VC_Contact_First_Name
		{
			get
			{
				return this._VC_Contact_First_Name;
			}
			set
			{
				if ((this._VC_Contact_First_Name != value))
				{
					this._VC_Contact_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Contact_Last_Name", DbType="VarChar(50)")]
		public string VC_Contact_Last_Name
		{
			get
			{
				return this._VC_Contact_Last_Name;
			}
			set
			{
				if ((this._VC_Contact_Last_Name != value))
				{
					this._VC_Contact_Last_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Contact_Designation", DbType="VarChar(100)")]
		public string VC_Contact_Designation
		{
			get
			{
				return this._VC_Contact_Designation;
			}
			set
			{
				if ((this._VC_Contact_Designation != value))
				{
					this._VC_Contact_Designation = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Contact_Email_ID", DbType="VarChar(100)")]
		public string VC_Contact_Email_ID
		{
			get
			{
				return this._VC_Contact_Email_ID;
			}
			set
			{
				if ((this._VC_Contact_Email_ID != value))
				{
					this._VC_Contact_Email_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Phone", DbType="VarChar(20)")]
		public string VC_Insurance_Phone
		{
			get
			{
				return this._VC_Insurance_Phone;
			}
			set
			{
				if ((this._VC_Insurance_Phone != value))
				{
					this._VC_Insurance_Phone = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Phone_Type", DbType="VarChar(15)")]
		public string VC_Insurance_Phone_Type
		{
			get
			{
				return this._VC_Insurance_Phone_Type;
			}
			set
			{
				if ((this._VC_Insurance_Phone_Type != value))
				{
					this._VC_Insurance_Phone_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Phone2", DbType="VarChar(20)")]
		public string VC_Insurance_Phone2
		{
			get
			{
				return this._VC_Insurance_Phone2;
			}
			set
			{
				if ((this._VC_Insurance_Phone2 != value))
				{
					this._VC_Insurance_Phone2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Phone_Type2", DbType="VarChar(15)")]
		public string VC_Insurance_Phone_Type2
		{
			get
			{
				return this._VC_Insurance_Phone_Type2;
			}
			set
			{
				if ((this._VC_Insurance_Phone_Type2 != value))
				{
					this._VC_Insurance_Phone_Type2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Phone3", DbType="VarChar(20)")]
		public string VC_Insurance_Phone3
		{
			get
			{
				return this._VC_Insurance_Phone3;
			}
			set
			{
				if ((this._VC_Insurance_Phone3 != value))
				{
					this._VC_Insurance_Phone3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Phone_Type3", DbType="VarChar(15)")]
		public string VC_Insurance_Phone_Type3
		{
			get
			{
				return this._VC_Insurance_Phone_Type3;
			}
			set
			{
				if ((this._VC_Insurance_Phone_Type3 != value))
				{
					this._VC_Insurance_Phone_Type3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Fax", DbType="VarChar(20)")]
		public string VC_Insurance_Fax
		{
			get
			{
				return this._VC_Insurance_Fax;
			}
			set
			{
				if ((this._VC_Insurance_Fax != value))
				{
					this._VC_Insurance_Fax = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_Location_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Insurance_Location_IDF
		{
			get
			{
				return this._N_Insurance_Location_IDF;
			}
			set
			{
				if ((this._N_Insurance_Location_IDF != value))
				{
					this._N_Insurance_Location_IDF = value;
				}
			}
		}
		
		/// <summary>
		/// The memo allows up to 5000 characters. The setter does not check the length, so an
		/// oversized memo is rejected only by the database.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Cont_Memo", DbType="VarChar(5000)")]
		public string VC_Insurance_Cont_Memo
		{
			get
			{
				return this._VC_Insurance_Cont_Memo;
			}
			set
			{
				if ((this._VC_Insurance_Cont_Memo != value))
				{
					this._VC_Insurance_Cont_Memo = value;
				}
			}
		}
		
		/// <summary>
		/// A nullable soft-delete style flag; queries filtering on it must decide whether null
		/// counts as deleted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Contact_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Contact_Deleted
		{
			get
			{
				return this._B_Contact_Deleted;
			}
			set
			{
				if ((this._B_Contact_Deleted != value))
				{
					this._B_Contact_Deleted = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Bound to dbo.tbl_Insurance_EDI with the same row pattern: one generated identity, a nullable
	/// decimal N_Insurance_IDF, several text codes and a nullable bit.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Insurance_EDI")]
	public class tbl_Insurance_EDI
	{
		
		private decimal _N_Insurance_EDI_ID;
		
		private System.Nullable<decimal> _N_Insurance_IDF;
		
		/// <summary>
		/// Despite the N_ prefix, this is a VarChar(50) string, not a number. Comparisons are
		/// textual, so "007" and "7" are different values and sorting is character by character.
		/// </summary>
		private string _N_Payer_ID;
		
		private string _VC_Entity_Code;
		
		private string _VC_Entity_Type;
		
		private string _VC_EDI_Code;
		
		private string _VC_Ident_Code;
		
		private System.Nullable<bool> _B_Insurance_EDI_Deleted;
		
		public tbl_Insurance_EDI()
		{
		}
		
		/// <summary>
		/// The EDI identity is populated the same way as the other identities, by the database, and
		/// synchronized back on submit.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_EDI_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Insurance_EDI_ID
		{
			get
			{
				return this._N_Insurance_EDI_ID;
			}
			set
			{
				if ((this._N_Insurance_EDI_ID != value))
				{
					this._N_Insurance_EDI_ID = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Payer_ID", DbType="VarChar(50)")]
		public string N_Payer_ID
		{
			get
			{
				return this._N_Payer_ID;
			}
			set
			{
				if ((this._N_Payer_ID != value))
				{
					this._N_Payer_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Entity_Code", DbType="VarChar(100)")]
		public string VC_Entity_Code
		{
			get
			{
				return this._VC_Entity_Code;
			}
			set
			{
				if ((this._VC_Entity_Code != value))
				{
					this._VC_Entity_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Entity_Type", DbType="VarChar(50)")]
		public string VC_Entity_Type
		{
			get
			{
				return this._VC_Entity_Type;
			}
			set
			{
				if ((this._VC_Entity_Type != value))
				{
					this._VC_Entity_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_EDI_Code", DbType="VarChar(50)")]
		public string VC_EDI_Code
		{
			get
			{
				return this._VC_EDI_Code;
			}
			set
			{
				if ((this._VC_EDI_Code != value))
				{
					this._VC_EDI_Code = value;
				}
			}
		}
		
		/// <summary>
		/// At 200 characters this is the widest text column of this class.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ident_Code", DbType="VarChar(200)")]
		public string VC_Ident_Code
		{
			get
			{
				return this._VC_Ident_Code;
			}
			set
			{
				if ((this._VC_Ident_Code != value))
				{
					this._VC_Ident_Code = value;
				}
			}
		}
		
		/// <summary>
		/// Null, true and false are all distinct values for this flag.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Insurance_EDI_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Insurance_EDI_Deleted
		{
			get
			{
				return this._B_Insurance_EDI_Deleted;
			}
			set
			{
				if ((this._B_Insurance_EDI_Deleted != value))
				{
					this._B_Insurance_EDI_Deleted = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Bound to dbo.tbl_Insurance_Locations; each row is a single address with its own phone, fax
	/// and email columns.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Insurance_Locations")]
	public class tbl_Insurance_Location
	{
		
		private decimal _N_Insurance_Location_ID;
		
		private System.Nullable<decimal> _N_Insurance_IDF;
		
		private string _VC_Insurance_Address1;
		
		private string _VC_Insurance_Address2;
		
		private string _VC_Insurance_City;
		
		private string _VC_Insurance_State;
		
		private string _VC_Insurance_Zip_Code;
		
		private string _VC_Insurance_PO_Box;
		
		/// <summary>
		/// The lowercase i must match exactly between this field, the Storage string and the
		/// property, because Storage is looked up by exact field name. The property name also
		/// supplies the column name.
		/// </summary>
		private string _VC_insurance_Country;
		
		private string _VC_Insurance_Phone;
		
		private string _VC_Insurance_Fax;
		
		private string _VC_Insurance_Email_ID;
		
		private string _VC_Insurance_Address_Type;
		
		private string _VC_Insurance_County;
		
		private System.Nullable<bool> _B_Insurance_Deleted;
		
		public tbl_Insurance_Location()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_Location_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Insurance_Location_ID
		{
			get
			{
				return this._N_Insurance_Location_ID;
			}
			set
			{
				if ((this._N_Insurance_Location_ID != value))
				{
					this._N_Insurance_Location_ID = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Address1", DbType="VarChar(75)")]
		public string VC_Insurance_Address1
		{
			get
			{
				return this._VC_Insurance_Address1;
			}
			set
			{
				if ((this._VC_Insurance_Address1 != value))
				{
					this._VC_Insurance_Address1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Address2", DbType="VarChar(75)")]
		public string VC_Insurance_Address2
		{
			get
			{
				return this._VC_Insurance_Address2;
			}
			set
			{
				if ((this._VC_Insurance_Address2 != value))
				{
					this._VC_Insurance_Address2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_City", DbType="VarChar(30)")]
		public string VC_Insurance_City
		{
			get
			{
				return this._VC_Insurance_City;
			}
			set
			{
				if ((this._VC_Insurance_City != value))
				{
					this._VC_Insurance_City = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_State", DbType="VarChar(30)")]
		public string VC_Insurance_State
		{
			get
			{
				return this._VC_Insurance_State;
			}
			set
			{
				if ((this._VC_Insurance_State != value))
				{
					this._VC_Insurance_State = value;
				}
			}
		}
		
		/// <summary>
		/// Ten characters fit a nine-digit ZIP with its hyphen: 5 + 1 + 4 = 10. Anything longer is
		/// rejected by the database, not by this setter.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Zip_Code", DbType="VarChar(10)")]
		public string VC_Insurance_Zip_Code
		{
			get
			{
				return this._VC_Insurance_Zip_Code;
			}
			set
			{
				if ((this._VC_Insurance_Zip_Code != value))
				{
					this._VC_Insurance_Zip_Code = value;
				}
			}
		}
		
		/// <summary>
		/// Also limited to 10 characters and stored separately from the two address lines.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_PO_Box", DbType="VarChar(10)")]
		public string VC_Insurance_PO_Box
		{
			get
			{
				return this._VC_Insurance_PO_Box;
			}
			set
			{
				if ((this._VC_Insurance_PO_Box != value))
				{
					this._VC_Insurance_PO_Box = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_insurance_Country", DbType="VarChar(30)")]
		public string VC_insurance_Country
		{
			get
			{
				return this._VC_insurance_Country;
			}
			set
			{
				if ((this._VC_insurance_Country != value))
				{
					this._VC_insurance_Country = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Phone", DbType="VarChar(20)")]
		public string VC_Insurance_Phone
		{
			get
			{
				return this._VC_Insurance_Phone;
			}
			set
			{
				if ((this._VC_Insurance_Phone != value))
				{
					this._VC_Insurance_Phone = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Fax", DbType="VarChar(20)")]
		public string VC_Insurance_Fax
		{
			get
			{
				return this._VC_Insurance_Fax;
			}
			set
			{
				if ((this._VC_Insurance_Fax != value))
				{
					this._VC_Insurance_Fax = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Email_ID", DbType="VarChar(100)")]
		public string VC_Insurance_Email_ID
		{
			get
			{
				return this._VC_Insurance_Email_ID;
			}
			set
			{
				if ((this._VC_Insurance_Email_ID != value))
				{
					this._VC_Insurance_Email_ID = value;
				}
			}
		}
		
		/// <summary>
		/// A free-text type of up to 50 characters; this class does not restrict it to a fixed set.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Address_Type", DbType="VarChar(50)")]
		public string VC_Insurance_Address_Type
		{
			get
			{
				return this._VC_Insurance_Address_Type;
			}
			set
			{
				if ((this._VC_Insurance_Address_Type != value))
				{
					this._VC_Insurance_Address_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_County", DbType="VarChar(100)")]
		public string VC_Insurance_County
		{
			get
			{
				return this._VC_Insurance_County;
			}
			set
			{
				if ((this._VC_Insurance_County != value))
				{
					this._VC_Insurance_County = value;
				}
			}
		}
		
		/// <summary>
		/// This flag belongs to the location row and has no effect on other tables.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Insurance_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Insurance_Deleted
		{
			get
			{
				return this._B_Insurance_Deleted;
			}
			set
			{
				if ((this._B_Insurance_Deleted != value))
				{
					this._B_Insurance_Deleted = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Bound to dbo.tbl_Insurance_OLD_Codes; each row pairs an old code string with a new one and a
	/// nullable N_Client_IDF. This class has no deleted flag, and nothing in it prevents two rows
	/// from sharing the same VC_OLD_Code.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Insurance_OLD_Codes")]
	public class tbl_Insurance_OLD_Code
	{
		
		private decimal _N_ID;
		
		private string _VC_OLD_Code;
		
		private string _VC_New_Code;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		public tbl_Insurance_OLD_Code()
		{
		}
		
		/// <summary>
		/// The identity property here is named N_ID, unlike the longer names in the other classes.
		/// It is still generated and synchronized in the same way.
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
		
		/// <summary>
		/// Both codes are VarChar(50) and are compared by exact text in C#; any matching by case or
		/// trimming in queries depends on the database collation and the caller.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_OLD_Code", DbType="VarChar(50)")]
		public string VC_OLD_Code
		{
			get
			{
				return this._VC_OLD_Code;
			}
			set
			{
				if ((this._VC_OLD_Code != value))
				{
					this._VC_OLD_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_New_Code", DbType="VarChar(50)")]
		public string VC_New_Code
		{
			get
			{
				return this._VC_New_Code;
			}
			set
			{
				if ((this._VC_New_Code != value))
				{
					this._VC_New_Code = value;
				}
			}
		}
		
		/// <summary>
		/// Nullable, so a row may carry no client value; a lookup filtered by client will not match
		/// such rows unless null is handled explicitly.
		/// </summary>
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
	}
	
	/// <summary>
	/// Bound to dbo.tbl_Insurance_Realtime_Options; each row names an option and holds a single
	/// text field list for one N_Insurance_IDF value.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Insurance_Realtime_Options")]
	public class tbl_Insurance_Realtime_Option
	{
		
		private decimal _N_insurance_Realtime_ID;
		
		private System.Nullable<decimal> _N_Insurance_IDF;
		
		private string _VC_Search_Option_Name;
		
		private string _VC_Search_Fields;
		
		private System.Nullable<bool> _B_Insurance_Realtime_Deleted;
		
		public tbl_Insurance_Realtime_Option()
		{
		}
		
		/// <summary>
		/// The lowercase i is part of the field, Storage and property names and must stay identical
		/// across all three.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_insurance_Realtime_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_insurance_Realtime_ID
		{
			get
			{
				return this._N_insurance_Realtime_ID;
			}
			set
			{
				if ((this._N_insurance_Realtime_ID != value))
				{
					this._N_insurance_Realtime_ID = value;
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Search_Option_Name", DbType="VarChar(100)")]
		public string VC_Search_Option_Name
		{
			get
			{
				return this._VC_Search_Option_Name;
			}
			set
			{
				if ((this._VC_Search_Option_Name != value))
				{
					this._VC_Search_Option_Name = value;
				}
			}
		}
		
		/// <summary>
		/// The fields are held in one VarChar(1000) string. Any structure inside it, such as
		/// separators, is left entirely to the code that reads it.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Search_Fields", DbType="VarChar(1000)")]
		public string VC_Search_Fields
		{
			get
			{
				return this._VC_Search_Fields;
			}
			set
			{
				if ((this._VC_Search_Fields != value))
				{
					this._VC_Search_Fields = value;
				}
			}
		}
		
		/// <summary>
		/// The same three-state flag as in the other classes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Insurance_Realtime_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Insurance_Realtime_Deleted
		{
			get
			{
				return this._B_Insurance_Realtime_Deleted;
			}
			set
			{
				if ((this._B_Insurance_Realtime_Deleted != value))
				{
					this._B_Insurance_Realtime_Deleted = value;
				}
			}
		}
	}
	
	/// <summary>
	/// Bound to dbo.tbl_Insurance_Type_Code; a small lookup that pairs a code with a type text. It
	/// has no IDF column and no deleted flag.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Insurance_Type_Code")]
	public class tbl_Insurance_Type_Code
	{
		
		private decimal _N_Ins_Type_ID;
		
		private string _VC_Ins_Code;
		
		private string _VC_Ins_Type;
		
		public tbl_Insurance_Type_Code()
		{
		}
		
		/// <summary>
		/// Generated by the database like the other identity columns.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Ins_Type_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_Ins_Type_ID
		{
			get
			{
				return this._N_Ins_Type_ID;
			}
			set
			{
				if ((this._N_Ins_Type_ID != value))
				{
					this._N_Ins_Type_ID = value;
				}
			}
		}
		
		/// <summary>
		/// The code is limited to 50 characters and the type text to 200; neither is required,
		/// since both are nullable strings.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ins_Code", DbType="VarChar(50)")]
		public string VC_Ins_Code
		{
			get
			{
				return this._VC_Ins_Code;
			}
			set
			{
				if ((this._VC_Ins_Code != value))
				{
					this._VC_Ins_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Ins_Type", DbType="VarChar(200)")]
		public string VC_Ins_Type
		{
			get
			{
				return this._VC_Ins_Type;
			}
			set
			{
				if ((this._VC_Ins_Type != value))
				{
					this._VC_Ins_Type = value;
				}
			}
		}
	}
}
