/*
 * Maps one row of the dbo.MWTRN table onto a plain .NET object for LINQ to SQL, with one public
 * property per column and a private backing field per property. A DataContext materializes rows by
 * writing straight into the fields named in each ColumnAttribute's Storage setting, so the
 * property setters run only when application code assigns a value. Each setter compares the new
 * value with the stored one and assigns only on a difference, raising no change notification. No
 * column is marked as a primary key. The class has no behaviour beyond holding the values, and a
 * new instance starts with every member null except Entry_Number, which is 0.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Linq.Expressions;
using System.ComponentModel;

namespace ERAReader.DAL.DataAccess
{
	/// <summary>
	/// The attribute gives the schema-qualified table that every Table&lt;MWTRN&gt; query reads
	/// from. No ColumnAttribute in this class sets IsPrimaryKey, so LINQ to SQL keeps no identity
	/// cache for this type. Each query therefore builds new objects rather than reusing earlier
	/// ones, and SubmitChanges cannot insert, update or delete rows of this type.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.MWTRN")]
	public class MWTRN
	{
		
		/// <summary>
		/// LINQ to SQL fills this field directly when it reads a row, because the Storage setting
		/// on Chart_Number names it. It holds the text exactly as SQL Server returns it, so a
		/// Char(8) value is padded with trailing spaces up to eight characters.
		/// </summary>
		private string _Chart_Number;
		
		/// <summary>
		/// Holds null whenever the Case Number column is NULL. The lifted comparison in the setter
		/// treats two nulls as equal, and null against any number as different.
		/// </summary>
		private System.Nullable<int> _Case_Number;
		
		/// <summary>
		/// This is the only value-typed field without Nullable, matching the Int NOT NULL column. A
		/// freshly constructed object holds 0 here until a query fills it or code assigns it, so 0
		/// cannot be told apart from "not loaded".
		/// </summary>
		private int _Entry_Number;
		
		private System.Nullable<int> _Claim_Number;
		
		/// <summary>
		/// The Date column type carries no time of day, so whatever time part is assigned here is
		/// not kept once the row is stored and read back.
		/// </summary>
		private System.Nullable<System.DateTime> _Date_From;
		
		private System.Nullable<System.DateTime> _Date_To;
		
		private string _Document_Number;
		
		private string _Description;
		
		private string _Attending_Provider;
		
		private string _Procedure_Code;
		
		/// <summary>
		/// A one-character code column is surfaced as char? rather than string. A NULL column gives
		/// null, while a stored blank gives the space character, which is a different value.
		/// </summary>
		private System.Nullable<char> _Transaction_Type;
		
		private System.Nullable<char> _Insurance_Category;
		
		/// <summary>
		/// Modifier_1 through Modifier_4 are four parallel two-character slots. Each one is padded
		/// to two characters when read, so a one-letter value comes back with a trailing space.
		/// </summary>
		private string _Modifier_1;
		
		private string _Modifier_2;
		
		private string _Modifier_3;
		
		private string _Modifier_4;
		
		private string _Place_of_Service;
		
		private string _Type_of_Service;
		
		/// <summary>
		/// The visit counters are SQL Float columns and therefore double here, even though they
		/// read like whole numbers. Compare them with a tolerance or convert them deliberately
		/// rather than casting blindly to int.
		/// </summary>
		private System.Nullable<double> _Visit_Number;
		
		private System.Nullable<double> _Visit_Total_in_Series;
		
		private System.Nullable<char> _Visit_Series_ID;
		
		/// <summary>
		/// Units is held as double, while the separate Quantity column further down is an int. The
		/// two are not interchangeable without a conversion.
		/// </summary>
		private System.Nullable<double> _Units;
		
		private System.Nullable<double> _Minutes;
		
		/// <summary>
		/// Amount and the other money fields declared as double are binary floating point, matching
		/// SQL Float. Adding 0.1 and 0.2 gives 0.30000000000000004, not 0.3, so totals built from
		/// these fields should be rounded before they are compared for equality.
		/// </summary>
		private System.Nullable<double> _Amount;
		
		private System.Nullable<char> _Price_Indicator;
		
		/// <summary>
		/// Diagnosis_1 to Diagnosis_4 are nullable bit flags. They sit apart from the
		/// Diagnosis_Code_N text fields and the Diagnosis_N_Description fields that share the same
		/// slot number. Slots 5 to 8 and 9 to 12 repeat the pattern further down.
		/// </summary>
		private System.Nullable<bool> _Diagnosis_1;
		
		private System.Nullable<bool> _Diagnosis_2;
		
		private System.Nullable<bool> _Diagnosis_3;
		
		private System.Nullable<bool> _Diagnosis_4;
		
		private System.Nullable<bool> _Claim_Item_Rejected;
		
		/// <summary>
		/// Accept_Assignment_1 to _3 form a numbered set of three. It lines up with
		/// Billed_to_Insured_1 to _3, Insurance_N_Paid, Insurance_N_Amount_Paid and
		/// Insurance_N_Responsible, which all use the same numbering.
		/// </summary>
		private System.Nullable<bool> _Accept_Assignment_1;
		
		private System.Nullable<bool> _Accept_Assignment_2;
		
		private System.Nullable<bool> _Accept_Assignment_3;
		
		/// <summary>
		/// Date_Created and the three statement dates use the Date column type, so they hold
		/// calendar dates only. Date_Modified, by contrast, keeps a time of day.
		/// </summary>
		private System.Nullable<System.DateTime> _Date_Created;
		
		private System.Nullable<System.DateTime> _Date_of_First_Statement;
		
		private System.Nullable<System.DateTime> _Date_of_Second_Statement;
		
		private System.Nullable<System.DateTime> _Date_of_Last_Statement;
		
		private System.Nullable<bool> _Billed_to_Insured_1;
		
		private System.Nullable<bool> _Billed_to_Insured_2;
		
		private System.Nullable<bool> _Billed_to_Insured_3;
		
		/// <summary>
		/// The guarantor and attorney get the same paid flag, amount paid and responsible flag as
		/// the three numbered insurance slots, but under their own names rather than a slot number.
		/// </summary>
		private System.Nullable<bool> _Guarantor_Paid;
		
		private System.Nullable<bool> _Insurance_1_Paid;
		
		private System.Nullable<bool> _Insurance_2_Paid;
		
		private System.Nullable<bool> _Insurance_3_Paid;
		
		/// <summary>
		/// The amount-paid fields are double, like Amount and Adjustment_Amount. The copayment and
		/// purchased-service amounts further down are decimal, so arithmetic across the two groups
		/// needs an explicit cast in C#.
		/// </summary>
		private System.Nullable<double> _Guarantor_Amount_Paid;
		
		private System.Nullable<double> _Insurance_1_Amount_Paid;
		
		private System.Nullable<double> _Insurance_2_Amount_Paid;
		
		private System.Nullable<double> _Insurance_3_Amount_Paid;
		
		private System.Nullable<bool> _Guarantor_Responsible;
		
		private System.Nullable<bool> _Insurance_1_Responsible;
		
		private System.Nullable<bool> _Insurance_2_Responsible;
		
		private System.Nullable<bool> _Insurance_3_Responsible;
		
		/// <summary>
		/// Who_Paid is a single-character code held as char?. This class applies no rule tying it
		/// to the Guarantor_Paid, Insurance_N_Paid or Attorney_Paid flags; any such consistency has
		/// to be kept by the code that writes these values.
		/// </summary>
		private System.Nullable<char> _Who_Paid;
		
		private System.Nullable<char> _Documentation_Type;
		
		/// <summary>
		/// Documentation is the only VarChar(MAX) column in the table, so unlike the Char(n) fields
		/// it comes back without padding and has no fixed length. VarChar stores non-Unicode text.
		/// </summary>
		private string _Documentation;
		
		private System.Nullable<bool> _Attorney_Paid;
		
		private System.Nullable<double> _Attorney_Amount_Paid;
		
		private System.Nullable<bool> _Attorney_Responsible;
		
		private System.Nullable<double> _Adjustment_Amount;
		
		private string _User_Code;
		
		private System.Nullable<double> _Allowed_Amount;
		
		private string _Diagnosis_Code_1;
		
		private string _Diagnosis_Code_2;
		
		private string _Diagnosis_Code_3;
		
		private string _Diagnosis_Code_4;
		
		/// <summary>
		/// A nullable int like Case_Number and Claim_Number. Null means the column was NULL, not
		/// zero.
		/// </summary>
		private System.Nullable<int> _CC_Entry_Number;
		
		/// <summary>
		/// The tooth and mouth fields are fixed-width Char columns of 2, 10 and 12 characters.
		/// Values shorter than the width come back padded with spaces.
		/// </summary>
		private string _Tooth_Number;
		
		private string _Tooth_Surface;
		
		private string _Mouth_Quadrant;
		
		private System.Nullable<int> _Deposit_ID;
		
		private string _Check_Number;
		
		private System.Nullable<double> _Unapplied_Amount;
		
		/// <summary>
		/// Date_Modified maps to DateTime2, so unlike the Date columns above it keeps the time of
		/// day along with the date.
		/// </summary>
		private System.Nullable<System.DateTime> _Date_Modified;
		
		private string _Facility;
		
		private string _Procedure_Description;
		
		private string _Diagnosis_1_Description;
		
		private string _Diagnosis_2_Description;
		
		private string _Diagnosis_3_Description;
		
		private string _Diagnosis_4_Description;
		
		private System.Nullable<int> _Statement_Number;
		
		private string _Claim_Rejection_Code;
		
		/// <summary>
		/// Copay_Status_Code and every later property whose attribute has no Name are mapped to a
		/// column named exactly like the member, underscores included. Renaming such a property
		/// therefore changes the SQL column the queries ask for.
		/// </summary>
		private System.Nullable<char> _Copay_Status_Code;
		
		private string _Quantity_Qualifier;
		
		private System.Nullable<int> _Quantity;
		
		private System.Nullable<bool> _Copayment_Required;
		
		private System.Nullable<bool> _Copayment_Paid;
		
		/// <summary>
		/// Decimal(22,4) keeps four digits after the point, so the database rounds an assigned
		/// value of 12.34567 to 12.3457. The .NET decimal type holds the full 22-digit range
		/// without loss.
		/// </summary>
		private System.Nullable<decimal> _Copayment_Expected_Amount;
		
		private System.Nullable<decimal> _Copayment_Amount_Paid;
		
		/// <summary>
		/// The three run identifiers are fixed Char(38) columns. A shorter value is padded on
		/// storage and returned with trailing spaces.
		/// </summary>
		private string _Primary_RunID;
		
		private string _Secondary_RunID;
		
		private string _Tertiary_RunID;
		
		private System.Nullable<bool> _Principal_Procedure;
		
		/// <summary>
		/// Diagnosis codes 5 to 12 are named Diagnosis_CodeN with no underscore before the digit,
		/// while codes 1 to 4 are Diagnosis_Code_N. Code that addresses all twelve slots has to use
		/// both naming patterns.
		/// </summary>
		private string _Diagnosis_Code5;
		
		private string _Diagnosis_Code6;
		
		private string _Diagnosis_Code7;
		
		private string _Diagnosis_Code8;
		
		private System.Nullable<bool> _Diagnosis_5;
		
		private System.Nullable<bool> _Diagnosis_6;
		
		private System.Nullable<bool> _Diagnosis_7;
		
		private System.Nullable<bool> _Diagnosis_8;
		
		/// <summary>
		/// This name has no Name override, so the column it reads is literally UB04_Box49. It is a
		/// two-character fixed-width column.
		/// </summary>
		private string _UB04_Box49;
		
		private string _Diagnosis_5_Description;
		
		private string _Diagnosis_6_Description;
		
		private string _Diagnosis_7_Description;
		
		private string _Diagnosis_8_Description;
		
		/// <summary>
		/// The twelve Diagnosis_CodeN_POA fields are one-character codes, one per diagnosis slot.
		/// Slot N here pairs with Diagnosis_Code_N or Diagnosis_CodeN.
		/// </summary>
		private System.Nullable<char> _Diagnosis_Code1_POA;
		
		private System.Nullable<char> _Diagnosis_Code2_POA;
		
		private System.Nullable<char> _Diagnosis_Code3_POA;
		
		private System.Nullable<char> _Diagnosis_Code4_POA;
		
		private System.Nullable<char> _Diagnosis_Code5_POA;
		
		private System.Nullable<char> _Diagnosis_Code6_POA;
		
		private System.Nullable<char> _Diagnosis_Code7_POA;
		
		private System.Nullable<char> _Diagnosis_Code8_POA;
		
		/// <summary>
		/// Primary, secondary and tertiary not-covered flags follow the same first, second and
		/// third ordering as the RunID fields.
		/// </summary>
		private System.Nullable<bool> _Primary_UB_Not_Covered;
		
		private System.Nullable<bool> _Secondary_UB_Not_Covered;
		
		private System.Nullable<bool> _Tertiary_UB_Not_Covered;
		
		private string _Revenue_Code;
		
		private string _NDCCode;
		
		/// <summary>
		/// NDCUnitPrice is decimal while NDCUnitCount is double. Multiplying them needs a cast such
		/// as (decimal)count * price, and 2.5 units at 4.1000 gives 10.25000.
		/// </summary>
		private System.Nullable<decimal> _NDCUnitPrice;
		
		private System.Nullable<double> _NDCUnitCount;
		
		private string _NDCUnitMeasurement;
		
		private string _NDCPrescriptionNumber;
		
		private string _Diagnosis_Code9;
		
		private string _Diagnosis_Code10;
		
		private string _Diagnosis_Code11;
		
		private string _Diagnosis_Code12;
		
		private System.Nullable<bool> _Diagnosis_9;
		
		private System.Nullable<bool> _Diagnosis_10;
		
		private System.Nullable<bool> _Diagnosis_11;
		
		private System.Nullable<bool> _Diagnosis_12;
		
		private string _Diagnosis_9_Description;
		
		private string _Diagnosis_10_Description;
		
		private string _Diagnosis_11_Description;
		
		private string _Diagnosis_12_Description;
		
		private System.Nullable<char> _Diagnosis_Code9_POA;
		
		private System.Nullable<char> _Diagnosis_Code10_POA;
		
		private System.Nullable<char> _Diagnosis_Code11_POA;
		
		private System.Nullable<char> _Diagnosis_Code12_POA;
		
		/// <summary>
		/// Purch_Svc_Amt is a decimal amount mapped through a bracketed column name, unlike the
		/// unnamed decimal fields before it.
		/// </summary>
		private System.Nullable<decimal> _Purch_Svc_Amt;
		
		private string _NDCRefIDQualifier;
		
		/// <summary>
		/// The last field maps to a Char(50) column. Like the other fixed-width text fields, it is
		/// space-padded when read back.
		/// </summary>
		private string _Immunization_Batch_Number;
		
		/// <summary>
		/// The constructor does no work. Every reference and Nullable field starts as null and
		/// Entry_Number starts as 0, the same state LINQ to SQL begins from before it writes a
		/// row's values into the fields.
		/// </summary>
		public MWTRN()
		{
		}
		
		/// <summary>
		/// The column name is bracketed because it contains a space, which SQL would otherwise
		/// split. Storage must match the private field name exactly; if the field is renamed
		/// without updating that string, LINQ to SQL can no longer bind the member. DbType records
		/// the SQL type this member is assumed to have.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Chart Number]", Storage="_Chart_Number", DbType="Char(8)")]
		public string Chart_Number
		{
			// Returns the field as stored, with no trimming. A row holding AB1 therefore reads as
			// AB1 followed by five spaces, eight characters in all.
			get
			{
				return this._Chart_Number;
			}
			set
			{
				// For strings the operator compares contents, not references, so assigning an
				// equal string is skipped. Assigning "AB1" when the field holds the padded value
				// read from the database counts as a change, because the trailing spaces differ.
				if ((this._Chart_Number != value))
				{
					this._Chart_Number = value;
				}
			}
		}
		
		/// <summary>
		/// Int maps to int? because the column allows NULL. Only Entry_Number is declared NOT NULL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Case Number]", Storage="_Case_Number", DbType="Int")]
		public System.Nullable<int> Case_Number
		{
			get
			{
				return this._Case_Number;
			}
			set
			{
				// For two nulls the lifted != is false and nothing is written. For 5 against null
				// it is true and the field is updated.
				if ((this._Case_Number != value))
				{
					this._Case_Number = value;
				}
			}
		}
		
		/// <summary>
		/// Entry_Number's DbType is the only one in this class that states NOT NULL. Even so,
		/// without IsPrimaryKey it does not serve as the entity key for LINQ to SQL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Entry Number]", Storage="_Entry_Number", DbType="Int NOT NULL")]
		public int Entry_Number
		{
			get
			{
				return this._Entry_Number;
			}
			// The guard only skips assigning the same value again. Because no change events are
			// raised, dropping or keeping it has no effect outside this object.
			set
			{
				if ((this._Entry_Number != value))
				{
					this._Entry_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Claim Number]", Storage="_Claim_Number", DbType="Int")]
		public System.Nullable<int> Claim_Number
		{
			get
			{
				return this._Claim_Number;
			}
			set
			{
				if ((this._Claim_Number != value))
				{
					this._Claim_Number = value;
				}
			}
		}
		
		/// <summary>
		/// Date_From and Date_To form a pair of date-only columns. Nothing in this class checks
		/// that Date_From is on or before Date_To.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Date From]", Storage="_Date_From", DbType="Date")]
		public System.Nullable<System.DateTime> Date_From
		{
			get
			{
				return this._Date_From;
			}
			set
			{
				// Nullable DateTime comparison is lifted, so two nulls count as equal and a date
				// against null counts as different.
				if ((this._Date_From != value))
				{
					this._Date_From = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Date To]", Storage="_Date_To", DbType="Date")]
		public System.Nullable<System.DateTime> Date_To
		{
			get
			{
				return this._Date_To;
			}
			set
			{
				if ((this._Date_To != value))
				{
					this._Date_To = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Document Number]", Storage="_Document_Number", DbType="Char(10)")]
		public string Document_Number
		{
			get
			{
				return this._Document_Number;
			}
			set
			{
				if ((this._Document_Number != value))
				{
					this._Document_Number = value;
				}
			}
		}
		
		/// <summary>
		/// This attribute has no Name, so it reads a column literally called Description. That is
		/// safe only because the property name has no space to bracket.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Description", DbType="Char(30)")]
		public string Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				// A value longer than 30 characters is accepted here without complaint, since the
				// setter checks nothing but equality. The Char(30) limit applies only when the
				// value reaches the database.
				if ((this._Description != value))
				{
					this._Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Attending Provider]", Storage="_Attending_Provider", DbType="Char(5)")]
		public string Attending_Provider
		{
			get
			{
				return this._Attending_Provider;
			}
			set
			{
				if ((this._Attending_Provider != value))
				{
					this._Attending_Provider = value;
				}
			}
		}
		
		/// <summary>
		/// Procedure_Code is a Char(10) column. Matching it against a code table in C# needs
		/// trimming first, because SQL equality ignores trailing spaces while .NET string equality
		/// does not.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Procedure Code]", Storage="_Procedure_Code", DbType="Char(10)")]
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
		/// Transaction_Type is a single character held as char?. A lookup such as Transaction_Type
		/// == 'X' is false when the column is NULL, without throwing.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Transaction Type]", Storage="_Transaction_Type", DbType="Char(1)")]
		public System.Nullable<char> Transaction_Type
		{
			get
			{
				return this._Transaction_Type;
			}
			set
			{
				if ((this._Transaction_Type != value))
				{
					this._Transaction_Type = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance Category]", Storage="_Insurance_Category", DbType="Char(1)")]
		public System.Nullable<char> Insurance_Category
		{
			get
			{
				return this._Insurance_Category;
			}
			set
			{
				if ((this._Insurance_Category != value))
				{
					this._Insurance_Category = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Modifier 1]", Storage="_Modifier_1", DbType="Char(2)")]
		public string Modifier_1
		{
			get
			{
				return this._Modifier_1;
			}
			set
			{
				if ((this._Modifier_1 != value))
				{
					this._Modifier_1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Modifier 2]", Storage="_Modifier_2", DbType="Char(2)")]
		public string Modifier_2
		{
			get
			{
				return this._Modifier_2;
			}
			set
			{
				if ((this._Modifier_2 != value))
				{
					this._Modifier_2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Modifier 3]", Storage="_Modifier_3", DbType="Char(2)")]
		public string Modifier_3
		{
			get
			{
				return this._Modifier_3;
			}
			set
			{
				if ((this._Modifier_3 != value))
				{
					this._Modifier_3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Modifier 4]", Storage="_Modifier_4", DbType="Char(2)")]
		public string Modifier_4
		{
			get
			{
				return this._Modifier_4;
			}
			set
			{
				if ((this._Modifier_4 != value))
				{
					this._Modifier_4 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Place of Service]", Storage="_Place_of_Service", DbType="Char(2)")]
		public string Place_of_Service
		{
			get
			{
				return this._Place_of_Service;
			}
			set
			{
				if ((this._Place_of_Service != value))
				{
					this._Place_of_Service = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Type of Service]", Storage="_Type_of_Service", DbType="Char(3)")]
		public string Type_of_Service
		{
			get
			{
				return this._Type_of_Service;
			}
			set
			{
				if ((this._Type_of_Service != value))
				{
					this._Type_of_Service = value;
				}
			}
		}
		
		/// <summary>
		/// Float maps to double. Equality in the setter is exact binary equality, so 0.1 + 0.2
		/// assigned over a stored 0.3 counts as a change.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Visit Number]", Storage="_Visit_Number", DbType="Float")]
		public System.Nullable<double> Visit_Number
		{
			get
			{
				return this._Visit_Number;
			}
			set
			{
				// A NaN stored here compares unequal even to itself, so reassigning NaN always
				// takes the assignment branch. That is harmless, because the stored value stays
				// NaN.
				if ((this._Visit_Number != value))
				{
					this._Visit_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Visit Total in Series]", Storage="_Visit_Total_in_Series", DbType="Float")]
		public System.Nullable<double> Visit_Total_in_Series
		{
			get
			{
				return this._Visit_Total_in_Series;
			}
			set
			{
				if ((this._Visit_Total_in_Series != value))
				{
					this._Visit_Total_in_Series = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Visit Series ID]", Storage="_Visit_Series_ID", DbType="Char(1)")]
		public System.Nullable<char> Visit_Series_ID
		{
			get
			{
				return this._Visit_Series_ID;
			}
			set
			{
				if ((this._Visit_Series_ID != value))
				{
					this._Visit_Series_ID = value;
				}
			}
		}
		
		/// <summary>
		/// Units has no Name override, so the column it reads is literally Units. It is a Float and
		/// so may hold fractions.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Units", DbType="Float")]
		public System.Nullable<double> Units
		{
			get
			{
				return this._Units;
			}
			set
			{
				if ((this._Units != value))
				{
					this._Units = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Minutes", DbType="Float")]
		public System.Nullable<double> Minutes
		{
			get
			{
				return this._Minutes;
			}
			set
			{
				if ((this._Minutes != value))
				{
					this._Minutes = value;
				}
			}
		}
		
		/// <summary>
		/// Amount maps to a column named Amount and shares the double precision caveats of the
		/// other money fields declared as Float.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Amount", DbType="Float")]
		public System.Nullable<double> Amount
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Price Indicator]", Storage="_Price_Indicator", DbType="Char(1)")]
		public System.Nullable<char> Price_Indicator
		{
			get
			{
				return this._Price_Indicator;
			}
			set
			{
				if ((this._Price_Indicator != value))
				{
					this._Price_Indicator = value;
				}
			}
		}
		
		/// <summary>
		/// Bit maps to bool?, so a flag has three states: true, false, and null for a NULL column.
		/// A test such as if (Diagnosis_1 == true) treats null as not set.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis 1]", Storage="_Diagnosis_1", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_1
		{
			get
			{
				return this._Diagnosis_1;
			}
			set
			{
				if ((this._Diagnosis_1 != value))
				{
					this._Diagnosis_1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis 2]", Storage="_Diagnosis_2", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_2
		{
			get
			{
				return this._Diagnosis_2;
			}
			set
			{
				if ((this._Diagnosis_2 != value))
				{
					this._Diagnosis_2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis 3]", Storage="_Diagnosis_3", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_3
		{
			get
			{
				return this._Diagnosis_3;
			}
			set
			{
				if ((this._Diagnosis_3 != value))
				{
					this._Diagnosis_3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis 4]", Storage="_Diagnosis_4", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_4
		{
			get
			{
				return this._Diagnosis_4;
			}
			set
			{
				if ((this._Diagnosis_4 != value))
				{
					this._Diagnosis_4 = value;
				}
			}
		}
		
		/// <summary>
		/// Claim_Item_Rejected is a flag, separate from the Claim_Rejection_Code text column
		/// further down. This class does not keep the two consistent.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Claim Item Rejected]", Storage="_Claim_Item_Rejected", DbType="Bit")]
		public System.Nullable<bool> Claim_Item_Rejected
		{
			get
			{
				return this._Claim_Item_Rejected;
			}
			set
			{
				if ((this._Claim_Item_Rejected != value))
				{
					this._Claim_Item_Rejected = value;
				}
			}
		}
		
		/// <summary>
		/// Accept_Assignment_1 is slot 1 of the three-slot group. Slots 2 and 3 below follow the
		/// same Bit mapping.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Accept Assignment 1]", Storage="_Accept_Assignment_1", DbType="Bit")]
		public System.Nullable<bool> Accept_Assignment_1
		{
			get
			{
				return this._Accept_Assignment_1;
			}
			set
			{
				if ((this._Accept_Assignment_1 != value))
				{
					this._Accept_Assignment_1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Accept Assignment 2]", Storage="_Accept_Assignment_2", DbType="Bit")]
		public System.Nullable<bool> Accept_Assignment_2
		{
			get
			{
				return this._Accept_Assignment_2;
			}
			set
			{
				if ((this._Accept_Assignment_2 != value))
				{
					this._Accept_Assignment_2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Accept Assignment 3]", Storage="_Accept_Assignment_3", DbType="Bit")]
		public System.Nullable<bool> Accept_Assignment_3
		{
			get
			{
				return this._Accept_Assignment_3;
			}
			set
			{
				if ((this._Accept_Assignment_3 != value))
				{
					this._Accept_Assignment_3 = value;
				}
			}
		}
		
		/// <summary>
		/// Date_Created is date-only, so assigning DateTime.Now keeps just the date once the row is
		/// stored and read back.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Date Created]", Storage="_Date_Created", DbType="Date")]
		public System.Nullable<System.DateTime> Date_Created
		{
			get
			{
				return this._Date_Created;
			}
			set
			{
				if ((this._Date_Created != value))
				{
					this._Date_Created = value;
				}
			}
		}
		
		/// <summary>
		/// The first, second and last statement dates are independent nullable columns. Nothing
		/// here checks their order.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Date of First Statement]", Storage="_Date_of_First_Statement", DbType="Date")]
		public System.Nullable<System.DateTime> Date_of_First_Statement
		{
			get
			{
				return this._Date_of_First_Statement;
			}
			set
			{
				if ((this._Date_of_First_Statement != value))
				{
					this._Date_of_First_Statement = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Date of Second Statement]", Storage="_Date_of_Second_Statement", DbType="Date")]
		public System.Nullable<System.DateTime> Date_of_Second_Statement
		{
			get
			{
				return this._Date_of_Second_Statement;
			}
			set
			{
				if ((this._Date_of_Second_Statement != value))
				{
					this._Date_of_Second_Statement = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Date of Last Statement]", Storage="_Date_of_Last_Statement", DbType="Date")]
		public System.Nullable<System.DateTime> Date_of_Last_Statement
		{
			get
			{
				return this._Date_of_Last_Statement;
			}
			set
			{
				if ((this._Date_of_Last_Statement != value))
				{
					this._Date_of_Last_Statement = value;
				}
			}
		}
		
		/// <summary>
		/// Billed_to_Insured_1 is the first of three numbered Bit flags that align with Insurance_1
		/// to Insurance_3.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Billed to Insured 1]", Storage="_Billed_to_Insured_1", DbType="Bit")]
		public System.Nullable<bool> Billed_to_Insured_1
		{
			get
			{
				return this._Billed_to_Insured_1;
			}
			set
			{
				if ((this._Billed_to_Insured_1 != value))
				{
					this._Billed_to_Insured_1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Billed to Insured 2]", Storage="_Billed_to_Insured_2", DbType="Bit")]
		public System.Nullable<bool> Billed_to_Insured_2
		{
			get
			{
				return this._Billed_to_Insured_2;
			}
			set
			{
				if ((this._Billed_to_Insured_2 != value))
				{
					this._Billed_to_Insured_2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Billed to Insured 3]", Storage="_Billed_to_Insured_3", DbType="Bit")]
		public System.Nullable<bool> Billed_to_Insured_3
		{
			get
			{
				return this._Billed_to_Insured_3;
			}
			set
			{
				if ((this._Billed_to_Insured_3 != value))
				{
					this._Billed_to_Insured_3 = value;
				}
			}
		}
		
		/// <summary>
		/// Guarantor_Paid is a flag, while Guarantor_Amount_Paid holds the amount. This class does
		/// not derive either one from the other.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Guarantor Paid]", Storage="_Guarantor_Paid", DbType="Bit")]
		public System.Nullable<bool> Guarantor_Paid
		{
			get
			{
				return this._Guarantor_Paid;
			}
			set
			{
				if ((this._Guarantor_Paid != value))
				{
					this._Guarantor_Paid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 1 Paid]", Storage="_Insurance_1_Paid", DbType="Bit")]
		public System.Nullable<bool> Insurance_1_Paid
		{
			get
			{
				return this._Insurance_1_Paid;
			}
			set
			{
				if ((this._Insurance_1_Paid != value))
				{
					this._Insurance_1_Paid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 2 Paid]", Storage="_Insurance_2_Paid", DbType="Bit")]
		public System.Nullable<bool> Insurance_2_Paid
		{
			get
			{
				return this._Insurance_2_Paid;
			}
			set
			{
				if ((this._Insurance_2_Paid != value))
				{
					this._Insurance_2_Paid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 3 Paid]", Storage="_Insurance_3_Paid", DbType="Bit")]
		public System.Nullable<bool> Insurance_3_Paid
		{
			get
			{
				return this._Insurance_3_Paid;
			}
			set
			{
				if ((this._Insurance_3_Paid != value))
				{
					this._Insurance_3_Paid = value;
				}
			}
		}
		
		/// <summary>
		/// A double like Amount. Summing Guarantor, Insurance 1 to 3 and Attorney amounts gives a
		/// double that should be rounded before it is compared with Amount.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Guarantor Amount Paid]", Storage="_Guarantor_Amount_Paid", DbType="Float")]
		public System.Nullable<double> Guarantor_Amount_Paid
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 1 Amount Paid]", Storage="_Insurance_1_Amount_Paid", DbType="Float")]
		public System.Nullable<double> Insurance_1_Amount_Paid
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 2 Amount Paid]", Storage="_Insurance_2_Amount_Paid", DbType="Float")]
		public System.Nullable<double> Insurance_2_Amount_Paid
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 3 Amount Paid]", Storage="_Insurance_3_Amount_Paid", DbType="Float")]
		public System.Nullable<double> Insurance_3_Amount_Paid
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
		/// The responsible flags are independent bools. More than one can be true at the same time,
		/// since nothing here enforces a single responsible party.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Guarantor Responsible]", Storage="_Guarantor_Responsible", DbType="Bit")]
		public System.Nullable<bool> Guarantor_Responsible
		{
			get
			{
				return this._Guarantor_Responsible;
			}
			set
			{
				if ((this._Guarantor_Responsible != value))
				{
					this._Guarantor_Responsible = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 1 Responsible]", Storage="_Insurance_1_Responsible", DbType="Bit")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 2 Responsible]", Storage="_Insurance_2_Responsible", DbType="Bit")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Insurance 3 Responsible]", Storage="_Insurance_3_Responsible", DbType="Bit")]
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
		/// Who_Paid is a one-character code. Null and a stored space give different values, as with
		/// the other char? fields.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Who Paid]", Storage="_Who_Paid", DbType="Char(1)")]
		public System.Nullable<char> Who_Paid
		{
			get
			{
				return this._Who_Paid;
			}
			set
			{
				if ((this._Who_Paid != value))
				{
					this._Who_Paid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Documentation Type]", Storage="_Documentation_Type", DbType="Char(1)")]
		public System.Nullable<char> Documentation_Type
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
		
		/// <summary>
		/// Documentation has no Name override and no fixed length. It is the only text column here
		/// that needs no trimming after it is read.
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
					// The content comparison runs over the whole string, so reassigning a long
					// note that only matches the stored one late in its text still costs a full
					// scan before the assignment is skipped.
					this._Documentation = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Attorney Paid]", Storage="_Attorney_Paid", DbType="Bit")]
		public System.Nullable<bool> Attorney_Paid
		{
			get
			{
				return this._Attorney_Paid;
			}
			set
			{
				if ((this._Attorney_Paid != value))
				{
					this._Attorney_Paid = value;
				}
			}
		}
		
		/// <summary>
		/// Attorney_Amount_Paid is a double money column like the other Amount Paid fields.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Attorney Amount Paid]", Storage="_Attorney_Amount_Paid", DbType="Float")]
		public System.Nullable<double> Attorney_Amount_Paid
		{
			get
			{
				return this._Attorney_Amount_Paid;
			}
			set
			{
				if ((this._Attorney_Amount_Paid != value))
				{
					this._Attorney_Amount_Paid = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Attorney Responsible]", Storage="_Attorney_Responsible", DbType="Bit")]
		public System.Nullable<bool> Attorney_Responsible
		{
			get
			{
				return this._Attorney_Responsible;
			}
			set
			{
				if ((this._Attorney_Responsible != value))
				{
					this._Attorney_Responsible = value;
				}
			}
		}
		
		/// <summary>
		/// Adjustment_Amount is a Float column, so it holds a double with the same rounding
		/// behaviour as Amount.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Adjustment Amount]", Storage="_Adjustment_Amount", DbType="Float")]
		public System.Nullable<double> Adjustment_Amount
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[User Code]", Storage="_User_Code", DbType="Char(10)")]
		public string User_Code
		{
			get
			{
				return this._User_Code;
			}
			set
			{
				if ((this._User_Code != value))
				{
					this._User_Code = value;
				}
			}
		}
		
		/// <summary>
		/// Allowed_Amount is a double. Comparing it with Amount should allow for floating-point
		/// error rather than relying on exact equality.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Allowed Amount]", Storage="_Allowed_Amount", DbType="Float")]
		public System.Nullable<double> Allowed_Amount
		{
			get
			{
				return this._Allowed_Amount;
			}
			set
			{
				if ((this._Allowed_Amount != value))
				{
					this._Allowed_Amount = value;
				}
			}
		}
		
		/// <summary>
		/// Diagnosis_Code_1 through _4 keep bracketed names with spaces. From slot 5 on, the
		/// columns take the member name directly.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis Code 1]", Storage="_Diagnosis_Code_1", DbType="Char(10)")]
		public string Diagnosis_Code_1
		{
			get
			{
				return this._Diagnosis_Code_1;
			}
			set
			{
				if ((this._Diagnosis_Code_1 != value))
				{
					this._Diagnosis_Code_1 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis Code 2]", Storage="_Diagnosis_Code_2", DbType="Char(10)")]
		public string Diagnosis_Code_2
		{
			get
			{
				return this._Diagnosis_Code_2;
			}
			set
			{
				if ((this._Diagnosis_Code_2 != value))
				{
					this._Diagnosis_Code_2 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis Code 3]", Storage="_Diagnosis_Code_3", DbType="Char(10)")]
		public string Diagnosis_Code_3
		{
			get
			{
				return this._Diagnosis_Code_3;
			}
			set
			{
				if ((this._Diagnosis_Code_3 != value))
				{
					this._Diagnosis_Code_3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis Code 4]", Storage="_Diagnosis_Code_4", DbType="Char(10)")]
		public string Diagnosis_Code_4
		{
			get
			{
				return this._Diagnosis_Code_4;
			}
			set
			{
				if ((this._Diagnosis_Code_4 != value))
				{
					this._Diagnosis_Code_4 = value;
				}
			}
		}
		
		/// <summary>
		/// CC_Entry_Number is a nullable int, distinct from the non-nullable Entry_Number.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[CC Entry Number]", Storage="_CC_Entry_Number", DbType="Int")]
		public System.Nullable<int> CC_Entry_Number
		{
			get
			{
				return this._CC_Entry_Number;
			}
			set
			{
				if ((this._CC_Entry_Number != value))
				{
					this._CC_Entry_Number = value;
				}
			}
		}
		
		/// <summary>
		/// Tooth_Number is Char(2), so a single digit comes back with one trailing space.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Tooth Number]", Storage="_Tooth_Number", DbType="Char(2)")]
		public string Tooth_Number
		{
			get
			{
				return this._Tooth_Number;
			}
			set
			{
				if ((this._Tooth_Number != value))
				{
					this._Tooth_Number = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Tooth Surface]", Storage="_Tooth_Surface", DbType="Char(10)")]
		public string Tooth_Surface
		{
			get
			{
				return this._Tooth_Surface;
			}
			set
			{
				if ((this._Tooth_Surface != value))
				{
					this._Tooth_Surface = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Mouth Quadrant]", Storage="_Mouth_Quadrant", DbType="Char(12)")]
		public string Mouth_Quadrant
		{
			get
			{
				return this._Mouth_Quadrant;
			}
			set
			{
				if ((this._Mouth_Quadrant != value))
				{
					this._Mouth_Quadrant = value;
				}
			}
		}
		
		/// <summary>
		/// Deposit_ID is a nullable int. Null here means the column was NULL.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Deposit ID]", Storage="_Deposit_ID", DbType="Int")]
		public System.Nullable<int> Deposit_ID
		{
			get
			{
				return this._Deposit_ID;
			}
			set
			{
				if ((this._Deposit_ID != value))
				{
					this._Deposit_ID = value;
				}
			}
		}
		
		/// <summary>
		/// Check_Number is Char(15), so even an all-digit check number comes back as a padded
		/// string, not a number.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Check Number]", Storage="_Check_Number", DbType="Char(15)")]
		public string Check_Number
		{
			get
			{
				return this._Check_Number;
			}
			set
			{
				if ((this._Check_Number != value))
				{
					this._Check_Number = value;
				}
			}
		}
		
		/// <summary>
		/// Unapplied_Amount is a double money column like the other Float amounts.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Unapplied Amount]", Storage="_Unapplied_Amount", DbType="Float")]
		public System.Nullable<double> Unapplied_Amount
		{
			get
			{
				return this._Unapplied_Amount;
			}
			set
			{
				if ((this._Unapplied_Amount != value))
				{
					this._Unapplied_Amount = value;
				}
			}
		}
		
		/// <summary>
		/// DateTime2 keeps the time of day, so two writes on the same day can be told apart here
		/// but not in Date_Created.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Date Modified]", Storage="_Date_Modified", DbType="DateTime2")]
		public System.Nullable<System.DateTime> Date_Modified
		{
			get
			{
				return this._Date_Modified;
			}
			set
			{
				if ((this._Date_Modified != value))
				{
					this._Date_Modified = value;
				}
			}
		}
		
		/// <summary>
		/// Facility has no Name override and maps to a Char(5) column called Facility.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Facility", DbType="Char(5)")]
		public string Facility
		{
			get
			{
				return this._Facility;
			}
			set
			{
				if ((this._Facility != value))
				{
					this._Facility = value;
				}
			}
		}
		
		/// <summary>
		/// The procedure and diagnosis descriptions are all Char(40) and padded. Trim them before
		/// display or comparison.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Procedure Description]", Storage="_Procedure_Description", DbType="Char(40)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis 1 Description]", Storage="_Diagnosis_1_Description", DbType="Char(40)")]
		public string Diagnosis_1_Description
		{
			get
			{
				return this._Diagnosis_1_Description;
			}
			set
			{
				if ((this._Diagnosis_1_Description != value))
				{
					this._Diagnosis_1_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis 2 Description]", Storage="_Diagnosis_2_Description", DbType="Char(40)")]
		public string Diagnosis_2_Description
		{
			get
			{
				return this._Diagnosis_2_Description;
			}
			set
			{
				if ((this._Diagnosis_2_Description != value))
				{
					this._Diagnosis_2_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis 3 Description]", Storage="_Diagnosis_3_Description", DbType="Char(40)")]
		public string Diagnosis_3_Description
		{
			get
			{
				return this._Diagnosis_3_Description;
			}
			set
			{
				if ((this._Diagnosis_3_Description != value))
				{
					this._Diagnosis_3_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Diagnosis 4 Description]", Storage="_Diagnosis_4_Description", DbType="Char(40)")]
		public string Diagnosis_4_Description
		{
			get
			{
				return this._Diagnosis_4_Description;
			}
			set
			{
				if ((this._Diagnosis_4_Description != value))
				{
					this._Diagnosis_4_Description = value;
				}
			}
		}
		
		/// <summary>
		/// Statement_Number is a nullable int, unrelated in this class to the three statement date
		/// fields.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Statement Number]", Storage="_Statement_Number", DbType="Int")]
		public System.Nullable<int> Statement_Number
		{
			get
			{
				return this._Statement_Number;
			}
			set
			{
				if ((this._Statement_Number != value))
				{
					this._Statement_Number = value;
				}
			}
		}
		
		/// <summary>
		/// Claim_Rejection_Code is Char(6). An empty code stored as blanks comes back as six
		/// spaces, not as null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Claim Rejection Code]", Storage="_Claim_Rejection_Code", DbType="Char(6)")]
		public string Claim_Rejection_Code
		{
			get
			{
				return this._Claim_Rejection_Code;
			}
			set
			{
				if ((this._Claim_Rejection_Code != value))
				{
					this._Claim_Rejection_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copay_Status_Code", DbType="Char(1)")]
		public System.Nullable<char> Copay_Status_Code
		{
			get
			{
				return this._Copay_Status_Code;
			}
			set
			{
				if ((this._Copay_Status_Code != value))
				{
					this._Copay_Status_Code = value;
				}
			}
		}
		
		/// <summary>
		/// Quantity_Qualifier is a two-character text column paired by name with the int Quantity
		/// below.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Quantity_Qualifier", DbType="Char(2)")]
		public string Quantity_Qualifier
		{
			get
			{
				return this._Quantity_Qualifier;
			}
			set
			{
				if ((this._Quantity_Qualifier != value))
				{
					this._Quantity_Qualifier = value;
				}
			}
		}
		
		/// <summary>
		/// Quantity is an int column, unlike the double Units column, so it holds whole numbers
		/// only.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Quantity", DbType="Int")]
		public System.Nullable<int> Quantity
		{
			get
			{
				return this._Quantity;
			}
			set
			{
				if ((this._Quantity != value))
				{
					this._Quantity = value;
				}
			}
		}
		
		/// <summary>
		/// The copayment flags have no Name override, so the columns they read are literally
		/// Copayment_Required and Copayment_Paid.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Required", DbType="Bit")]
		public System.Nullable<bool> Copayment_Required
		{
			get
			{
				return this._Copayment_Required;
			}
			set
			{
				if ((this._Copayment_Required != value))
				{
					this._Copayment_Required = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Paid", DbType="Bit")]
		public System.Nullable<bool> Copayment_Paid
		{
			get
			{
				return this._Copayment_Paid;
			}
			set
			{
				if ((this._Copayment_Paid != value))
				{
					this._Copayment_Paid = value;
				}
			}
		}
		
		/// <summary>
		/// Copayment_Expected_Amount is the first decimal money field. Subtracting a double amount
		/// from it needs an explicit conversion in C#.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Expected_Amount", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Copayment_Expected_Amount
		{
			get
			{
				return this._Copayment_Expected_Amount;
			}
			set
			{
				if ((this._Copayment_Expected_Amount != value))
				{
					this._Copayment_Expected_Amount = value;
				}
			}
		}
		
		/// <summary>
		/// Copayment_Amount_Paid is stored with four decimal places, so 10.005 assigned here is
		/// written as 10.0050.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Amount_Paid", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Copayment_Amount_Paid
		{
			get
			{
				return this._Copayment_Amount_Paid;
			}
			set
			{
				if ((this._Copayment_Amount_Paid != value))
				{
					this._Copayment_Amount_Paid = value;
				}
			}
		}
		
		/// <summary>
		/// A Char(38) text column mapped under its member name. Assigning a shorter value reads
		/// back padded to 38 characters.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Primary_RunID", DbType="Char(38)")]
		public string Primary_RunID
		{
			get
			{
				return this._Primary_RunID;
			}
			set
			{
				if ((this._Primary_RunID != value))
				{
					this._Primary_RunID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Secondary_RunID", DbType="Char(38)")]
		public string Secondary_RunID
		{
			get
			{
				return this._Secondary_RunID;
			}
			set
			{
				if ((this._Secondary_RunID != value))
				{
					this._Secondary_RunID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tertiary_RunID", DbType="Char(38)")]
		public string Tertiary_RunID
		{
			get
			{
				return this._Tertiary_RunID;
			}
			set
			{
				if ((this._Tertiary_RunID != value))
				{
					this._Tertiary_RunID = value;
				}
			}
		}
		
		/// <summary>
		/// Principal_Procedure is a three-state bool?, like the other Bit columns.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Principal_Procedure", DbType="Bit")]
		public System.Nullable<bool> Principal_Procedure
		{
			get
			{
				return this._Principal_Procedure;
			}
			set
			{
				if ((this._Principal_Procedure != value))
				{
					this._Principal_Procedure = value;
				}
			}
		}
		
		/// <summary>
		/// Diagnosis_Code5 is mapped by member name with no underscore before the digit, unlike
		/// Diagnosis_Code_1 to _4.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code5", DbType="Char(10)")]
		public string Diagnosis_Code5
		{
			get
			{
				return this._Diagnosis_Code5;
			}
			set
			{
				if ((this._Diagnosis_Code5 != value))
				{
					this._Diagnosis_Code5 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code6", DbType="Char(10)")]
		public string Diagnosis_Code6
		{
			get
			{
				return this._Diagnosis_Code6;
			}
			set
			{
				if ((this._Diagnosis_Code6 != value))
				{
					this._Diagnosis_Code6 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code7", DbType="Char(10)")]
		public string Diagnosis_Code7
		{
			get
			{
				return this._Diagnosis_Code7;
			}
			set
			{
				if ((this._Diagnosis_Code7 != value))
				{
					this._Diagnosis_Code7 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code8", DbType="Char(10)")]
		public string Diagnosis_Code8
		{
			get
			{
				return this._Diagnosis_Code8;
			}
			set
			{
				if ((this._Diagnosis_Code8 != value))
				{
					this._Diagnosis_Code8 = value;
				}
			}
		}
		
		/// <summary>
		/// Diagnosis_5 to Diagnosis_8 are unnamed Bit columns that continue the flag series started
		/// by Diagnosis_1 to _4.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_5", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_5
		{
			get
			{
				return this._Diagnosis_5;
			}
			set
			{
				if ((this._Diagnosis_5 != value))
				{
					this._Diagnosis_5 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_6", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_6
		{
			get
			{
				return this._Diagnosis_6;
			}
			set
			{
				if ((this._Diagnosis_6 != value))
				{
					this._Diagnosis_6 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_7", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_7
		{
			get
			{
				return this._Diagnosis_7;
			}
			set
			{
				if ((this._Diagnosis_7 != value))
				{
					this._Diagnosis_7 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_8", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_8
		{
			get
			{
				return this._Diagnosis_8;
			}
			set
			{
				if ((this._Diagnosis_8 != value))
				{
					this._Diagnosis_8 = value;
				}
			}
		}
		
		/// <summary>
		/// UB04_Box49 is a Char(2) column, so a single character comes back with a trailing space.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_UB04_Box49", DbType="Char(2)")]
		public string UB04_Box49
		{
			get
			{
				return this._UB04_Box49;
			}
			set
			{
				if ((this._UB04_Box49 != value))
				{
					this._UB04_Box49 = value;
				}
			}
		}
		
		/// <summary>
		/// Descriptions 5 to 8 use underscore names matching their members and are Char(40) like
		/// descriptions 1 to 4.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_5_Description", DbType="Char(40)")]
		public string Diagnosis_5_Description
		{
			get
			{
				return this._Diagnosis_5_Description;
			}
			set
			{
				if ((this._Diagnosis_5_Description != value))
				{
					this._Diagnosis_5_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_6_Description", DbType="Char(40)")]
		public string Diagnosis_6_Description
		{
			get
			{
				return this._Diagnosis_6_Description;
			}
			set
			{
				if ((this._Diagnosis_6_Description != value))
				{
					this._Diagnosis_6_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_7_Description", DbType="Char(40)")]
		public string Diagnosis_7_Description
		{
			get
			{
				return this._Diagnosis_7_Description;
			}
			set
			{
				if ((this._Diagnosis_7_Description != value))
				{
					this._Diagnosis_7_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_8_Description", DbType="Char(40)")]
		public string Diagnosis_8_Description
		{
			get
			{
				return this._Diagnosis_8_Description;
			}
			set
			{
				if ((this._Diagnosis_8_Description != value))
				{
					this._Diagnosis_8_Description = value;
				}
			}
		}
		
		/// <summary>
		/// Diagnosis_Code1_POA is a single character for diagnosis slot 1. Null and a blank
		/// character are distinct values.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code1_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code1_POA
		{
			get
			{
				return this._Diagnosis_Code1_POA;
			}
			set
			{
				if ((this._Diagnosis_Code1_POA != value))
				{
					this._Diagnosis_Code1_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code2_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code2_POA
		{
			get
			{
				return this._Diagnosis_Code2_POA;
			}
			set
			{
				if ((this._Diagnosis_Code2_POA != value))
				{
					this._Diagnosis_Code2_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code3_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code3_POA
		{
			get
			{
				return this._Diagnosis_Code3_POA;
			}
			set
			{
				if ((this._Diagnosis_Code3_POA != value))
				{
					this._Diagnosis_Code3_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code4_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code4_POA
		{
			get
			{
				return this._Diagnosis_Code4_POA;
			}
			set
			{
				if ((this._Diagnosis_Code4_POA != value))
				{
					this._Diagnosis_Code4_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code5_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code5_POA
		{
			get
			{
				return this._Diagnosis_Code5_POA;
			}
			set
			{
				if ((this._Diagnosis_Code5_POA != value))
				{
					this._Diagnosis_Code5_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code6_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code6_POA
		{
			get
			{
				return this._Diagnosis_Code6_POA;
			}
			set
			{
				if ((this._Diagnosis_Code6_POA != value))
				{
					this._Diagnosis_Code6_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code7_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code7_POA
		{
			get
			{
				return this._Diagnosis_Code7_POA;
			}
			set
			{
				if ((this._Diagnosis_Code7_POA != value))
				{
					this._Diagnosis_Code7_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code8_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code8_POA
		{
			get
			{
				return this._Diagnosis_Code8_POA;
			}
			set
			{
				if ((this._Diagnosis_Code8_POA != value))
				{
					this._Diagnosis_Code8_POA = value;
				}
			}
		}
		
		/// <summary>
		/// Primary_UB_Not_Covered is a three-state flag. Null is not the same as false here.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Primary_UB_Not_Covered", DbType="Bit")]
		public System.Nullable<bool> Primary_UB_Not_Covered
		{
			get
			{
				return this._Primary_UB_Not_Covered;
			}
			set
			{
				if ((this._Primary_UB_Not_Covered != value))
				{
					this._Primary_UB_Not_Covered = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Secondary_UB_Not_Covered", DbType="Bit")]
		public System.Nullable<bool> Secondary_UB_Not_Covered
		{
			get
			{
				return this._Secondary_UB_Not_Covered;
			}
			set
			{
				if ((this._Secondary_UB_Not_Covered != value))
				{
					this._Secondary_UB_Not_Covered = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tertiary_UB_Not_Covered", DbType="Bit")]
		public System.Nullable<bool> Tertiary_UB_Not_Covered
		{
			get
			{
				return this._Tertiary_UB_Not_Covered;
			}
			set
			{
				if ((this._Tertiary_UB_Not_Covered != value))
				{
					this._Tertiary_UB_Not_Covered = value;
				}
			}
		}
		
		/// <summary>
		/// Revenue_Code is Char(10) and comes back padded like the procedure and diagnosis codes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Revenue_Code", DbType="Char(10)")]
		public string Revenue_Code
		{
			get
			{
				return this._Revenue_Code;
			}
			set
			{
				if ((this._Revenue_Code != value))
				{
					this._Revenue_Code = value;
				}
			}
		}
		
		/// <summary>
		/// NDCCode is a Char(48) column, the widest fixed-width code field in this table.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCCode", DbType="Char(48)")]
		public string NDCCode
		{
			get
			{
				return this._NDCCode;
			}
			set
			{
				if ((this._NDCCode != value))
				{
					this._NDCCode = value;
				}
			}
		}
		
		/// <summary>
		/// NDCUnitPrice is a decimal with four decimal places, held without binary rounding in
		/// .NET.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCUnitPrice", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> NDCUnitPrice
		{
			get
			{
				return this._NDCUnitPrice;
			}
			set
			{
				if ((this._NDCUnitPrice != value))
				{
					this._NDCUnitPrice = value;
				}
			}
		}
		
		/// <summary>
		/// NDCUnitCount is a double, so a fractional count such as 2.5 is allowed.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCUnitCount", DbType="Float")]
		public System.Nullable<double> NDCUnitCount
		{
			get
			{
				return this._NDCUnitCount;
			}
			set
			{
				if ((this._NDCUnitCount != value))
				{
					this._NDCUnitCount = value;
				}
			}
		}
		
		/// <summary>
		/// NDCUnitMeasurement and NDCRefIDQualifier are both Char(2) columns mapped under their
		/// member names.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCUnitMeasurement", DbType="Char(2)")]
		public string NDCUnitMeasurement
		{
			get
			{
				return this._NDCUnitMeasurement;
			}
			set
			{
				if ((this._NDCUnitMeasurement != value))
				{
					this._NDCUnitMeasurement = value;
				}
			}
		}
		
		/// <summary>
		/// NDCPrescriptionNumber is Char(30) text, so numeric-looking values keep any leading zeros
		/// and trailing pad spaces.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCPrescriptionNumber", DbType="Char(30)")]
		public string NDCPrescriptionNumber
		{
			get
			{
				return this._NDCPrescriptionNumber;
			}
			set
			{
				if ((this._NDCPrescriptionNumber != value))
				{
					this._NDCPrescriptionNumber = value;
				}
			}
		}
		
		/// <summary>
		/// Diagnosis_Code9 to Diagnosis_Code12 complete the twelve code slots, using the same
		/// naming as slots 5 to 8.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code9", DbType="Char(10)")]
		public string Diagnosis_Code9
		{
			get
			{
				return this._Diagnosis_Code9;
			}
			set
			{
				if ((this._Diagnosis_Code9 != value))
				{
					this._Diagnosis_Code9 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code10", DbType="Char(10)")]
		public string Diagnosis_Code10
		{
			get
			{
				return this._Diagnosis_Code10;
			}
			set
			{
				if ((this._Diagnosis_Code10 != value))
				{
					this._Diagnosis_Code10 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code11", DbType="Char(10)")]
		public string Diagnosis_Code11
		{
			get
			{
				return this._Diagnosis_Code11;
			}
			set
			{
				if ((this._Diagnosis_Code11 != value))
				{
					this._Diagnosis_Code11 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code12", DbType="Char(10)")]
		public string Diagnosis_Code12
		{
			get
			{
				return this._Diagnosis_Code12;
			}
			set
			{
				if ((this._Diagnosis_Code12 != value))
				{
					this._Diagnosis_Code12 = value;
				}
			}
		}
		
		/// <summary>
		/// Diagnosis_9 to Diagnosis_12 finish the twelve-slot flag series as unnamed Bit columns.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_9", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_9
		{
			get
			{
				return this._Diagnosis_9;
			}
			set
			{
				if ((this._Diagnosis_9 != value))
				{
					this._Diagnosis_9 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_10", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_10
		{
			get
			{
				return this._Diagnosis_10;
			}
			set
			{
				if ((this._Diagnosis_10 != value))
				{
					this._Diagnosis_10 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_11", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_11
		{
			get
			{
				return this._Diagnosis_11;
			}
			set
			{
				if ((this._Diagnosis_11 != value))
				{
					this._Diagnosis_11 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_12", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_12
		{
			get
			{
				return this._Diagnosis_12;
			}
			set
			{
				if ((this._Diagnosis_12 != value))
				{
					this._Diagnosis_12 = value;
				}
			}
		}
		
		/// <summary>
		/// Descriptions 9 to 12 are Char(40) and padded, like every other diagnosis description.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_9_Description", DbType="Char(40)")]
		public string Diagnosis_9_Description
		{
			get
			{
				return this._Diagnosis_9_Description;
			}
			set
			{
				if ((this._Diagnosis_9_Description != value))
				{
					this._Diagnosis_9_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_10_Description", DbType="Char(40)")]
		public string Diagnosis_10_Description
		{
			get
			{
				return this._Diagnosis_10_Description;
			}
			set
			{
				if ((this._Diagnosis_10_Description != value))
				{
					this._Diagnosis_10_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_11_Description", DbType="Char(40)")]
		public string Diagnosis_11_Description
		{
			get
			{
				return this._Diagnosis_11_Description;
			}
			set
			{
				if ((this._Diagnosis_11_Description != value))
				{
					this._Diagnosis_11_Description = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_12_Description", DbType="Char(40)")]
		public string Diagnosis_12_Description
		{
			get
			{
				return this._Diagnosis_12_Description;
			}
			set
			{
				if ((this._Diagnosis_12_Description != value))
				{
					this._Diagnosis_12_Description = value;
				}
			}
		}
		
		/// <summary>
		/// The POA codes for slots 9 to 12 close the set of twelve one-character fields.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code9_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code9_POA
		{
			get
			{
				return this._Diagnosis_Code9_POA;
			}
			set
			{
				if ((this._Diagnosis_Code9_POA != value))
				{
					this._Diagnosis_Code9_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code10_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code10_POA
		{
			get
			{
				return this._Diagnosis_Code10_POA;
			}
			set
			{
				if ((this._Diagnosis_Code10_POA != value))
				{
					this._Diagnosis_Code10_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code11_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code11_POA
		{
			get
			{
				return this._Diagnosis_Code11_POA;
			}
			set
			{
				if ((this._Diagnosis_Code11_POA != value))
				{
					this._Diagnosis_Code11_POA = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code12_POA", DbType="Char(1)")]
		public System.Nullable<char> Diagnosis_Code12_POA
		{
			get
			{
				return this._Diagnosis_Code12_POA;
			}
			set
			{
				if ((this._Diagnosis_Code12_POA != value))
				{
					this._Diagnosis_Code12_POA = value;
				}
			}
		}
		
		/// <summary>
		/// Purch_Svc_Amt keeps a bracketed column name, so renaming the property is safe for SQL,
		/// but its Storage string must still match the field.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Purch Svc Amt]", Storage="_Purch_Svc_Amt", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Purch_Svc_Amt
		{
			get
			{
				return this._Purch_Svc_Amt;
			}
			set
			{
				if ((this._Purch_Svc_Amt != value))
				{
					this._Purch_Svc_Amt = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCRefIDQualifier", DbType="Char(2)")]
		public string NDCRefIDQualifier
		{
			get
			{
				return this._NDCRefIDQualifier;
			}
			set
			{
				if ((this._NDCRefIDQualifier != value))
				{
					this._NDCRefIDQualifier = value;
				}
			}
		}
		
		/// <summary>
		/// Immunization_Batch_Number is the last column. It is Char(50) under a bracketed name with
		/// spaces, and values come back padded to fifty characters.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name="[Immunization Batch Number]", Storage="_Immunization_Batch_Number", DbType="Char(50)")]
		public string Immunization_Batch_Number
		{
			get
			{
				return this._Immunization_Batch_Number;
			}
			set
			{
				// As in every other setter, an equal value is skipped and no notification fires,
				// so LINQ to SQL only learns of the change through its own comparison of values.
				if ((this._Immunization_Batch_Number != value))
				{
					this._Immunization_Batch_Number = value;
				}
			}
		}
	}
}
