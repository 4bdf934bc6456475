/*
 * Maps rows of three SQL Server tables onto LINQ to SQL entity classes: a flat read model for
 * dbo.tempProc, and two small lookup entities for dbo.tbl_Modifiers and dbo.tbl_InsuranceType.
 * Each ColumnAttribute names a private backing field as Storage, so LINQ to SQL writes those
 * fields directly when it materializes a row, and the setters run only when application code
 * assigns values. tempProc raises no events and marks no primary key. The two lookup classes raise
 * a changing event before each field write and a changed event after it, so a DataContext can
 * track edits. Warning 1591, about public members without XML documentation, is silenced here and
 * restored after the last class.
 */
#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	/// <summary>
	/// One row of dbo.tempProc, holding a transaction's amounts, patient names, two address sets,
	/// subscriber names and up to three insurers. No column sets IsPrimaryKey, so LINQ to SQL
	/// treats this type as read-only: rows can be queried, but the DataContext does not track them
	/// and refuses inserts, updates and deletes.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tempProc")]
	public class tempProc
	{
		
		/// <summary>
		/// Decimal(18,0) holds whole numbers of up to 18 digits. The field is a non-nullable
		/// decimal because the column is NOT NULL.
		/// </summary>
		private decimal _TransactionID;
		
		/// <summary>
		/// NOT NULL with two decimal places, unlike the nullable money fields below, so this one
		/// can never hold null.
		/// </summary>
		private decimal _PaidByPatient;
		
		/// <summary>
		/// Nullable because the column allows NULL. A missing patient id arrives as null, not 0, so
		/// callers must test HasValue, because reading .Value on null throws
		/// InvalidOperationException.
		/// </summary>
		private System.Nullable<decimal> _N_Patient_ID;
		
		private string _Procedure_Code;
		
		private System.Nullable<System.DateTime> _DateOfService;
		
		private string _VC_Chart_Number;
		
		private System.Nullable<decimal> _Amount;
		
		private System.Nullable<decimal> _Adjustment_Amount;
		
		private System.Nullable<decimal> _Balance;
		
		private System.Nullable<decimal> _Guarantor_Amount_Paid;
		
		private System.Nullable<decimal> _Insurance_1_Amount_Paid;
		
		private System.Nullable<decimal> _Insurance_2_Amount_Paid;
		
		private System.Nullable<decimal> _Insurance_3_Amount_Paid;
		
		private System.Nullable<bool> _Insurance_1_Responsible;
		
		private System.Nullable<bool> _Insurance_2_Responsible;
		
		private System.Nullable<bool> _Insurance_3_Responsible;
		
		private string _Documentation;
		
		private decimal _Entry_Number;
		
		private System.Nullable<decimal> _Case_Number;
		
		private string _Procedure_Description;
		
		private string _VC_Last_Name;
		
		private string _VC_First_Name;
		
		private string _VC_Middle_Name;
		
		private string _Address_1;
		
		private string _Address_2;
		
		private string _City;
		
		private string _State;
		
		private string _Zip_Code;
		
		private string _VC_Address_1;
		
		private string _VC_Address_2;
		
		private string _VC_City;
		
		private string _VC_State;
		
		private string _VC_Zip_Code;
		
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		private string _VC_Description;
		
		private string _VC_Sub_Chart_Number;
		
		private string _Sub_FirstName;
		
		private string _Sub_LastName;
		
		private string _Sub_middleName;
		
		private string _Insurance_1_Name;
		
		private string _Insurance_2_Name;
		
		private string _Insurance_3_Name;
		
		private string _Documentation_Type;
		
		/// <summary>
		/// The constructor sets nothing. Every field keeps its default: null for strings and
		/// nullables, and 0 for the three non-nullable decimals TransactionID, PaidByPatient and
		/// Entry_Number.
		/// </summary>
		public tempProc()
		{
		}
		
		/// <summary>
		/// Storage points LINQ to SQL at _TransactionID, so reading a row fills the field without
		/// calling this setter. The DbType string describes the column and is not checked when a
		/// value is assigned.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TransactionID", DbType="Decimal(18,0) NOT NULL")]
		public decimal TransactionID
		{
			get
			{
				return this._TransactionID;
			}
			set
			{
				// Every setter in this class compares before it writes. Here that only skips a
				// redundant store, since nothing observes the assignment: setting 42 when the
				// field already holds 42 leaves it untouched.
				if ((this._TransactionID != value))
				{
					this._TransactionID = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaidByPatient", DbType="Decimal(18,2) NOT NULL")]
		public decimal PaidByPatient
		{
			get
			{
				return this._PaidByPatient;
			}
			set
			{
				if ((this._PaidByPatient != value))
				{
					this._PaidByPatient = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_ID
		{
			get
			{
				return this._N_Patient_ID;
			}
			set
			{
				// This is a lifted comparison on Nullable<decimal>: null != 5 is true and null !=
				// null is false. So assigning null over null is skipped, while clearing a value to
				// null goes through.
				if ((this._N_Patient_ID != value))
				{
					this._N_Patient_ID = value;
				}
			}
		}
		
		/// <summary>
		/// For strings, != compares content, not reference, so an equal string held in a different
		/// object is skipped. The setter does not enforce the VarChar(10) length, and a longer
		/// string is kept in memory as given.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Procedure_Code", DbType="VarChar(10)")]
		public string Procedure_Code
		{
			get
			{
				return this._Procedure_Code;
			}
			set
			{
				if ((this._Procedure_Code != value))
				{
					this._Procedure_Code = value;
				}
			}
		}
		
		/// <summary>
		/// SQL Server's datetime type covers a narrower range than System.DateTime. A value such as
		/// DateTime.MinValue therefore cannot be sent to this column, though it can sit in the
		/// field.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DateOfService", DbType="DateTime")]
		public System.Nullable<System.DateTime> DateOfService
		{
			get
			{
				return this._DateOfService;
			}
			set
			{
				if ((this._DateOfService != value))
				{
					this._DateOfService = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Chart_Number", DbType="VarChar(100)")]
		public string VC_Chart_Number
		{
			get
			{
				return this._VC_Chart_Number;
			}
			set
			{
				if ((this._VC_Chart_Number != value))
				{
					this._VC_Chart_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Amount
		{
			get
			{
				return this._Amount;
			}
			set
			{
				if ((this._Amount != value))
				{
					this._Amount = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Adjustment_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Adjustment_Amount
		{
			get
			{
				return this._Adjustment_Amount;
			}
			set
			{
				if ((this._Adjustment_Amount != value))
				{
					this._Adjustment_Amount = value;
				}
			}
		}
		
		/// <summary>
		/// This column is declared Decimal(24,2), wider than the Decimal(18,2) money columns. Both
		/// map to the same .NET decimal, which holds either range.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Balance", DbType="Decimal(24,2)")]
		public System.Nullable<decimal> Balance
		{
			get
			{
				return this._Balance;
			}
			set
			{
				if ((this._Balance != value))
				{
					this._Balance = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Guarantor_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Guarantor_Amount_Paid
		{
			get
			{
				return this._Guarantor_Amount_Paid;
			}
			set
			{
				if ((this._Guarantor_Amount_Paid != value))
				{
					this._Guarantor_Amount_Paid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_1_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Insurance_1_Amount_Paid
		{
			get
			{
				return this._Insurance_1_Amount_Paid;
			}
			set
			{
				if ((this._Insurance_1_Amount_Paid != value))
				{
					this._Insurance_1_Amount_Paid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_2_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Insurance_2_Amount_Paid
		{
			get
			{
				return this._Insurance_2_Amount_Paid;
			}
			set
			{
				if ((this._Insurance_2_Amount_Paid != value))
				{
					this._Insurance_2_Amount_Paid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_3_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Insurance_3_Amount_Paid
		{
			get
			{
				return this._Insurance_3_Amount_Paid;
			}
			set
			{
				if ((this._Insurance_3_Amount_Paid != value))
				{
					this._Insurance_3_Amount_Paid = value;
				}
			}
		}
		
		/// <summary>
		/// A Bit column mapped to bool? has three states. Null means the database stored NULL,
		/// which is distinct from false.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_1_Responsible", DbType="Bit")]
		public System.Nullable<bool> Insurance_1_Responsible
		{
			get
			{
				return this._Insurance_1_Responsible;
			}
			set
			{
				if ((this._Insurance_1_Responsible != value))
				{
					this._Insurance_1_Responsible = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_2_Responsible", DbType="Bit")]
		public System.Nullable<bool> Insurance_2_Responsible
		{
			get
			{
				return this._Insurance_2_Responsible;
			}
			set
			{
				if ((this._Insurance_2_Responsible != value))
				{
					this._Insurance_2_Responsible = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_3_Responsible", DbType="Bit")]
		public System.Nullable<bool> Insurance_3_Responsible
		{
			get
			{
				return this._Insurance_3_Responsible;
			}
			set
			{
				if ((this._Insurance_3_Responsible != value))
				{
					this._Insurance_3_Responsible = value;
				}
			}
		}
		
		/// <summary>
		/// VarChar(MAX) has no declared length, unlike the other string columns here, so this field
		/// may carry very large text.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Documentation", DbType="VarChar(MAX)")]
		public string Documentation
		{
			get
			{
				return this._Documentation;
			}
			set
			{
				if ((this._Documentation != value))
				{
					this._Documentation = value;
				}
			}
		}
		
		/// <summary>
		/// Like TransactionID, this is a NOT NULL whole number, so it is never null after a query.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Entry_Number", DbType="Decimal(18,0) NOT NULL")]
		public decimal Entry_Number
		{
			get
			{
				return this._Entry_Number;
			}
			set
			{
				if ((this._Entry_Number != value))
				{
					this._Entry_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Case_Number", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Case_Number
		{
			get
			{
				return this._Case_Number;
			}
			set
			{
				if ((this._Case_Number != value))
				{
					this._Case_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Procedure_Description", DbType="VarChar(100)")]
		public string Procedure_Description
		{
			get
			{
				return this._Procedure_Description;
			}
			set
			{
				if ((this._Procedure_Description != value))
				{
					this._Procedure_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(50)")]
		public string VC_Last_Name
		{
			get
			{
				return this._VC_Last_Name;
			}
			set
			{
				if ((this._VC_Last_Name != value))
				{
					this._VC_Last_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(50)")]
		public string VC_First_Name
		{
			get
			{
				return this._VC_First_Name;
			}
			set
			{
				if ((this._VC_First_Name != value))
				{
					this._VC_First_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Middle_Name", DbType="VarChar(10)")]
		public string VC_Middle_Name
		{
			get
			{
				return this._VC_Middle_Name;
			}
			set
			{
				if ((this._VC_Middle_Name != value))
				{
					this._VC_Middle_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Address_1", DbType="VarChar(75)")]
		public string Address_1
		{
			get
			{
				return this._Address_1;
			}
			set
			{
				if ((this._Address_1 != value))
				{
					this._Address_1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Address_2", DbType="VarChar(75)")]
		public string Address_2
		{
			get
			{
				return this._Address_2;
			}
			set
			{
				if ((this._Address_2 != value))
				{
					this._Address_2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_City", DbType="VarChar(50)")]
		public string City
		{
			get
			{
				return this._City;
			}
			set
			{
				if ((this._City != value))
				{
					this._City = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_State", DbType="VarChar(30)")]
		public string State
		{
			get
			{
				return this._State;
			}
			set
			{
				if ((this._State != value))
				{
					this._State = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Zip_Code", DbType="VarChar(10)")]
		public string Zip_Code
		{
			get
			{
				return this._Zip_Code;
			}
			set
			{
				if ((this._Zip_Code != value))
				{
					this._Zip_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Address_1", DbType="VarChar(75)")]
		public string VC_Address_1
		{
			get
			{
				return this._VC_Address_1;
			}
			set
			{
				if ((this._VC_Address_1 != value))
				{
					this._VC_Address_1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Address_2", DbType="VarChar(75)")]
		public string VC_Address_2
		{
			get
			{
				return this._VC_Address_2;
			}
			set
			{
				if ((this._VC_Address_2 != value))
				{
					this._VC_Address_2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_City", DbType="VarChar(50)")]
		public string VC_City
		{
			get
			{
				return this._VC_City;
			}
			set
			{
				if ((this._VC_City != value))
				{
					this._VC_City = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_State", DbType="VarChar(30)")]
		public string VC_State
		{
			get
			{
				return this._VC_State;
			}
			set
			{
				if ((this._VC_State != value))
				{
					this._VC_State = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Zip_Code", DbType="VarChar(10)")]
		public string VC_Zip_Code
		{
			get
			{
				return this._VC_Zip_Code;
			}
			set
			{
				if ((this._VC_Zip_Code != value))
				{
					this._VC_Zip_Code = value;
				}
			}
		}
		
		/// <summary>
		/// SmallDateTime keeps only minute precision. SQL Server rounds seconds to the nearest
		/// minute, so a value read from this column always has zero seconds.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_DOB
		{
			get
			{
				return this._SDT_DOB;
			}
			set
			{
				if ((this._SDT_DOB != value))
				{
					this._SDT_DOB = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Description", DbType="VarChar(50)")]
		public string VC_Description
		{
			get
			{
				return this._VC_Description;
			}
			set
			{
				if ((this._VC_Description != value))
				{
					this._VC_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Sub_Chart_Number", DbType="VarChar(100)")]
		public string VC_Sub_Chart_Number
		{
			get
			{
				return this._VC_Sub_Chart_Number;
			}
			set
			{
				if ((this._VC_Sub_Chart_Number != value))
				{
					this._VC_Sub_Chart_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Sub_FirstName", DbType="VarChar(50)")]
		public string Sub_FirstName
		{
			get
			{
				return this._Sub_FirstName;
			}
			set
			{
				if ((this._Sub_FirstName != value))
				{
					this._Sub_FirstName = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Sub_LastName", DbType="VarChar(50)")]
		public string Sub_LastName
		{
			get
			{
				return this._Sub_LastName;
			}
			set
			{
				if ((this._Sub_LastName != value))
				{
					this._Sub_LastName = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Sub_middleName", DbType="VarChar(10)")]
		public string Sub_middleName
		{
			get
			{
				return this._Sub_middleName;
			}
			set
			{
				if ((this._Sub_middleName != value))
				{
					this._Sub_middleName = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_1_Name", DbType="VarChar(200)")]
		public string Insurance_1_Name
		{
			get
			{
				return this._Insurance_1_Name;
			}
			set
			{
				if ((this._Insurance_1_Name != value))
				{
					this._Insurance_1_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_2_Name", DbType="VarChar(200)")]
		public string Insurance_2_Name
		{
			get
			{
				return this._Insurance_2_Name;
			}
			set
			{
				if ((this._Insurance_2_Name != value))
				{
					this._Insurance_2_Name = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_3_Name", DbType="VarChar(200)")]
		public string Insurance_3_Name
		{
			get
			{
				return this._Insurance_3_Name;
			}
			set
			{
				if ((this._Insurance_3_Name != value))
				{
					this._Insurance_3_Name = value;
				}
			}
		}
		
		/// <summary>
		/// This is the last mapped column. LINQ to SQL matches columns to properties by name, not
		/// by the order in which they are declared here.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Documentation_Type", DbType="VarChar(10)")]
		public string Documentation_Type
		{
			get
			{
				return this._Documentation_Type;
			}
			set
			{
				if ((this._Documentation_Type != value))
				{
					this._Documentation_Type = value;
				}
			}
		}
	}

	/// <summary>
	/// One row of dbo.tbl_Modifiers. Unlike tempProc, it has a primary key and implements
	/// INotifyPropertyChanging and INotifyPropertyChanged. A DataContext subscribes to these events
	/// to learn when an attached instance is about to change, instead of keeping a copy of each
	/// entity to compare against.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Modifiers")]
	public class tbl_Modifier : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// A single static instance with an empty property name is passed for every
		/// PropertyChanging event of every tbl_Modifier. Handlers therefore learn only that some
		/// property is about to change, not which one, and no args are allocated per set.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_ID;
		
		private string _VC_Name;
		
		private string _VC_Desc;
		
		private string _VC_Full_Desc;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
    /// <summary>
    /// Both events stay null until something subscribes. The Send helpers below check for that
    /// before raising.
    /// </summary>
    public event PropertyChangingEventHandler PropertyChanging;
		public event PropertyChangedEventHandler PropertyChanged;
		
		public tbl_Modifier()
		{
		}
		
		/// <summary>
		/// N_ID is the identity primary key. IsDbGenerated means the database assigns the number on
		/// insert, and AutoSync.OnInsert makes LINQ to SQL read that number back into _N_ID after
		/// SubmitChanges inserts the row. A new instance reads 0 until then.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
					// Changing fires before the field is overwritten, so a tracker can still
					// capture the old value. With the order reversed, it would see only the new
					// value.
					this.SendPropertyChanging();
					this._N_ID = value;
					// Changed fires after the write and carries the property name, so a handler
					// that reads N_ID gets the new value.
					this.SendPropertyChanged("N_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="VarChar(50)")]
		public string VC_Name
		{
			get
			{
				return this._VC_Name;
			}
			set
			{
				// For example, if _VC_Name holds "A", assigning "A" raises nothing. Assigning "B"
				// raises PropertyChanging, stores "B", then raises PropertyChanged with "VC_Name".
				if ((this._VC_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Name = value;
					this.SendPropertyChanged("VC_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Desc", DbType="VarChar(500)")]
		public string VC_Desc
		{
			get
			{
				return this._VC_Desc;
			}
			set
			{
				if ((this._VC_Desc != value))
				{
					this.SendPropertyChanging();
					this._VC_Desc = value;
					this.SendPropertyChanged("VC_Desc");
				}
			}
		}
		
		/// <summary>
		/// The setter does not enforce the 6000-character limit. A longer value is held in memory,
		/// and only the database can refuse it when changes are submitted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Full_Desc", DbType="VarChar(6000)")]
		public string VC_Full_Desc
		{
			get
			{
				return this._VC_Full_Desc;
			}
			set
			{
				if ((this._VC_Full_Desc != value))
				{
					this.SendPropertyChanging();
					this._VC_Full_Desc = value;
					this.SendPropertyChanged("VC_Full_Desc");
				}
			}
		}
		
		/// <summary>
		/// Going from null to false counts as a change and raises both events, because the lifted
		/// != treats null and false as different.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
				}
			}
		}
		
		/// <summary>
		/// This is protected virtual so a derived class can alter how the notice is raised. It
		/// passes the shared empty-name args rather than a property name, so it takes no parameter.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// A new PropertyChangedEventArgs is allocated for each raise so the name reaches handlers.
		/// The literal names passed by the setters must match the property names for code that
		/// looks properties up by that string.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}

	/// <summary>
	/// This class has the same columns, key handling and notification pattern as tbl_Modifier,
	/// mapped to dbo.tbl_InsuranceType. The two classes share no base type, so neither picks up
	/// changes made to the other.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_InsuranceType")]
	public class tbl_InsuranceType : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// Static fields belong to their own class, so tbl_InsuranceType keeps an empty-name args
		/// instance separate from tbl_Modifier's.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_ID;
		
		private string _VC_Name;
		
		private string _VC_Desc;
		
		private string _VC_Full_Desc;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
    public event PropertyChangingEventHandler PropertyChanging;
		public event PropertyChangedEventHandler PropertyChanged;
		
		public tbl_InsuranceType()
		{
		}
		
		/// <summary>
		/// Assigning N_ID yourself on a new object still raises both events, but because the column
		/// is database-generated, the insert leaves the value to the identity and AutoSync.OnInsert
		/// then overwrites _N_ID.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
					this.SendPropertyChanging();
					this._N_ID = value;
					this.SendPropertyChanged("N_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Name", DbType="VarChar(50)")]
		public string VC_Name
		{
			get
			{
				return this._VC_Name;
			}
			set
			{
				if ((this._VC_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Name = value;
					this.SendPropertyChanged("VC_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Desc", DbType="VarChar(500)")]
		public string VC_Desc
		{
			get
			{
				return this._VC_Desc;
			}
			set
			{
				if ((this._VC_Desc != value))
				{
					this.SendPropertyChanging();
					this._VC_Desc = value;
					this.SendPropertyChanged("VC_Desc");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Full_Desc", DbType="VarChar(6000)")]
		public string VC_Full_Desc
		{
			get
			{
				return this._VC_Full_Desc;
			}
			set
			{
				// A string with the same content but a different reference is skipped here too, so
				// no events fire for it.
				if ((this._VC_Full_Desc != value))
				{
					this.SendPropertyChanging();
					this._VC_Full_Desc = value;
					this.SendPropertyChanged("VC_Full_Desc");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
				}
			}
		}
		
		/// <summary>
		/// Raises PropertyChanging only when there is a subscriber, always with the shared
		/// empty-name args.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Raises PropertyChanged with the given name only when there is a subscriber. The name is
		/// not checked against the class's properties.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
#pragma warning restore 1591
