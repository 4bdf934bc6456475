/*
 * Maps each row of the SQL Server table dbo.MWCLA onto one object for LINQ to SQL, with one
 * private field and one public property per column. When a DataContext loads a row, LINQ to SQL
 * writes each column value straight into the field named by that column's Storage setting, so the
 * property setters run only when application code assigns values. Every setter works the same way:
 * it stores the new value only when it differs from the current one, and it raises no
 * notification. No column is marked as a primary key, so LINQ to SQL treats these objects as
 * read-only and refuses inserts, updates and deletes through the DataContext.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;

	/// <summary>
	/// The schema-qualified table name sends every generated query to dbo.MWCLA, whatever the
	/// connecting login's default schema is. The class implements no change-notification interface
	/// and its setters raise no events, so other code cannot learn from this class that a property
	/// changed.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name = "dbo.MWCLA")]
	public class MWCLA
	{
		/// <summary>
		/// Of all the fields, only this one has a non-nullable value type. A new instance holds 0
		/// here until a row is loaded or the property is set. It backs the only column in the
		/// mapping declared NOT NULL.
		/// </summary>
		private int _Claim_Number;
		/// <summary>
		/// Reference-typed fields start as null. A database NULL loaded into any of these string
		/// fields also arrives as null, not as an empty string.
		/// </summary>
		private string _Chart_Number;
		private int? _Case_Number;
		private string _Billing_Code;
		private string _Indicator_1;
		private int? _Batch_Number_1;
		private int? _Batch_Number_2;
		private int? _Batch_Number_3;
		private string _EMC_Receiver_1;
		private string _EMC_Receiver_2;
		private string _EMC_Receiver_3;
		private string _Insurance_Carrier_1;
		private string _Insurance_Carrier_2;
		private string _Insurance_Carrier_3;
		private string _Provider;
		/// <summary>
		/// These char? fields back Char(1) columns. LINQ to SQL turns the one-character database
		/// value into a char and turns NULL into a null char?.
		/// </summary>
		private char? _Primary_Billing_Method;
		private char? _Secondary_Billing_Method;
		private char? _Tertiary_Billing_Method;
		private char? _Claim_Status_1;
		private char? _Claim_Status_2;
		private char? _Claim_Status_3;
		/// <summary>
		/// DateTime? fields back either Date or DateTime2 columns, and the mapping attribute below
		/// each property shows which. The choice decides whether a time of day survives a round
		/// trip.
		/// </summary>
		private System.DateTime? _Primary_Billing_Date;
		private System.DateTime? _Secondary_Billing_Date;
		private System.DateTime? _Tertiary_Billing_Date;
		private short? _Primary_Submission_Count;
		private short? _Secondary_Submission_Cnt;
		private short? _Tertiary_Submission_Count;
		private System.DateTime? _Date_Created;
		private string _Comment;
		private System.DateTime? _Initial_Billing_Date_1;
		private System.DateTime? _Initial_Billing_Date_2;
		private System.DateTime? _Initial_Billing_Date_3;
		private string _User_Code;
		private string _Diagnosis_Code_1;
		private string _Diagnosis_Code_2;
		private string _Diagnosis_Code_3;
		private string _Diagnosis_Code_4;
		private System.DateTime? _Date_Modified;
		private char? _Frequency_Type;
		private string _Facility;
		private System.DateTime? _First_Date_of_Service;
		/// <summary>
		/// The decimal? fields back Decimal(22,4) columns, the double? fields back Float columns,
		/// and the bool? fields back Bit columns. In every case a database NULL becomes null.
		/// </summary>
		private decimal? _Amount;
		private bool? _Primary_Sent;
		private bool? _Secondary_Sent;
		private bool? _Tertiary_Sent;
		private string _Diagnosis_Code5;
		private string _Diagnosis_Code6;
		private string _Diagnosis_Code7;
		private string _Diagnosis_Code8;
		private char? _Diagnosis_Code1_POA;
		private char? _Diagnosis_Code2_POA;
		private char? _Diagnosis_Code3_POA;
		private char? _Diagnosis_Code4_POA;
		private char? _Diagnosis_Code5_POA;
		private char? _Diagnosis_Code6_POA;
		private char? _Diagnosis_Code7_POA;
		private char? _Diagnosis_Code8_POA;
		private string _Note_Reference_Code;
		private string _Claim_Note;
		private string _Contract_Type_Code;
		private decimal? _Contract_Amount;
		private double? _Contract_Percent;
		private string _Contract_Code;
		private double? _Terms_Discount_Percent;
		private string _Contract_Version_Identifier;
		private string _Diagnosis_Code9;
		private string _Diagnosis_Code10;
		private string _Diagnosis_Code11;
		private string _Diagnosis_Code12;
		private char? _Diagnosis_Code9_POA;
		private char? _Diagnosis_Code10_POA;
		private char? _Diagnosis_Code11_POA;
		private char? _Diagnosis_Code12_POA;
		private decimal? _Purch_Svc_Amt;

		#region Column Mappings ##

		/// <summary>
		/// The Name is bracketed because the column name contains a space, and LINQ to SQL passes
		/// it into SQL as a quoted identifier. Storage names the private field that loading writes
		/// to, so renaming _Claim_Number without updating this string breaks the mapping at
		/// runtime. This column is NOT NULL but carries no IsPrimaryKey flag, so LINQ to SQL does
		/// not use it as the row's identity.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Claim Number]", Storage = "_Claim_Number", DbType = "Int NOT NULL")]
		public int Claim_Number
		{
			get
			{
				return this._Claim_Number;
			}
			set
			{
				// The guard skips the write when the values are equal. For example, setting 42
				// over a stored 42 leaves the field untouched. No event fires in either case, so
				// skipping the write is the guard's only effect.
				if ((this._Claim_Number != value))
				{
					this._Claim_Number = value;
				}
			}
		}

		/// <summary>
		/// Char(8) is fixed-length, so SQL Server pads shorter values with trailing spaces. A
		/// stored "AB" reads back as "AB" followed by six spaces. C# code that compares this
		/// property with an unpadded literal has to trim the value first.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Chart Number]", Storage = "_Chart_Number", DbType = "Char(8)")]
		public string Chart_Number
		{
			get
			{
				return this._Chart_Number;
			}
			set
			{
				// For strings, != compares the characters ordinally. Assigning a different string
				// instance with the same characters skips the write. "AB" and the padded "AB
				// " count as different, so one overwrites the other.
				if ((this._Chart_Number != value))
				{
					this._Chart_Number = value;
				}
			}
		}

		/// <summary>
		/// The lifted != on int? treats two nulls as equal, and treats null and any number as
		/// different. Assigning 0 over null therefore does store 0.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Case Number]", Storage = "_Case_Number", DbType = "Int")]
		public int? Case_Number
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

		/// <summary>
		/// Char(2) pads a one-character value to two characters when it is read back, so a stored
		/// "A" returns as "A" followed by a space.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Billing Code]", Storage = "_Billing_Code", DbType = "Char(2)")]
		public string Billing_Code
		{
			get
			{
				return this._Billing_Code;
			}
			set
			{
				if ((this._Billing_Code != value))
				{
					this._Billing_Code = value;
				}
			}
		}

		/// <summary>
		/// A Char(10) column: any value shorter than ten characters comes back padded with trailing
		/// spaces up to ten.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Indicator 1]", Storage = "_Indicator_1", DbType = "Char(10)")]
		public string Indicator_1
		{
			get
			{
				return this._Indicator_1;
			}
			set
			{
				if ((this._Indicator_1 != value))
				{
					this._Indicator_1 = value;
				}
			}
		}

		/// <summary>
		/// Batch numbers 1 to 3 are independent nullable columns. Nothing in this class keeps the
		/// numbered groups consistent with one another: batch, receiver, carrier, billing method,
		/// status, dates, counts and sent flags. Any pairing of slot 1, 2 or 3 across those groups
		/// is left to the code that reads them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Batch Number 1]", Storage = "_Batch_Number_1", DbType = "Int")]
		public int? Batch_Number_1
		{
			get
			{
				return this._Batch_Number_1;
			}
			set
			{
				if ((this._Batch_Number_1 != value))
				{
					this._Batch_Number_1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Batch Number 2]", Storage = "_Batch_Number_2", DbType = "Int")]
		public int? Batch_Number_2
		{
			get
			{
				return this._Batch_Number_2;
			}
			set
			{
				if ((this._Batch_Number_2 != value))
				{
					this._Batch_Number_2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Batch Number 3]", Storage = "_Batch_Number_3", DbType = "Int")]
		public int? Batch_Number_3
		{
			get
			{
				return this._Batch_Number_3;
			}
			set
			{
				if ((this._Batch_Number_3 != value))
				{
					this._Batch_Number_3 = value;
				}
			}
		}

		/// <summary>
		/// The receiver columns are Char(5), so short codes come back padded to five characters and
		/// need trimming before comparison.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[EMC Receiver 1]", Storage = "_EMC_Receiver_1", DbType = "Char(5)")]
		public string EMC_Receiver_1
		{
			get
			{
				return this._EMC_Receiver_1;
			}
			set
			{
				if ((this._EMC_Receiver_1 != value))
				{
					this._EMC_Receiver_1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[EMC Receiver 2]", Storage = "_EMC_Receiver_2", DbType = "Char(5)")]
		public string EMC_Receiver_2
		{
			get
			{
				return this._EMC_Receiver_2;
			}
			set
			{
				if ((this._EMC_Receiver_2 != value))
				{
					this._EMC_Receiver_2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[EMC Receiver 3]", Storage = "_EMC_Receiver_3", DbType = "Char(5)")]
		public string EMC_Receiver_3
		{
			get
			{
				return this._EMC_Receiver_3;
			}
			set
			{
				if ((this._EMC_Receiver_3 != value))
				{
					this._EMC_Receiver_3 = value;
				}
			}
		}

		/// <summary>
		/// The carrier columns are also Char(5) and pad the same way as the receiver columns. The
		/// three carriers are stored side by side, with no link to a separate carrier table in this
		/// mapping.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Insurance Carrier 1]", Storage = "_Insurance_Carrier_1", DbType = "Char(5)")]
		public string Insurance_Carrier_1
		{
			get
			{
				return this._Insurance_Carrier_1;
			}
			set
			{
				if ((this._Insurance_Carrier_1 != value))
				{
					this._Insurance_Carrier_1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Insurance Carrier 2]", Storage = "_Insurance_Carrier_2", DbType = "Char(5)")]
		public string Insurance_Carrier_2
		{
			get
			{
				return this._Insurance_Carrier_2;
			}
			set
			{
				if ((this._Insurance_Carrier_2 != value))
				{
					this._Insurance_Carrier_2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Insurance Carrier 3]", Storage = "_Insurance_Carrier_3", DbType = "Char(5)")]
		public string Insurance_Carrier_3
		{
			get
			{
				return this._Insurance_Carrier_3;
			}
			set
			{
				if ((this._Insurance_Carrier_3 != value))
				{
					this._Insurance_Carrier_3 = value;
				}
			}
		}

		/// <summary>
		/// This attribute has no Name, so LINQ to SQL uses the member name Provider as the column
		/// name. Renaming the property changes the column it maps to. The bracket-named columns are
		/// different: their column stays fixed by the Name string.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Provider", DbType = "Char(5)")]
		public string Provider
		{
			get
			{
				return this._Provider;
			}
			set
			{
				if ((this._Provider != value))
				{
					this._Provider = value;
				}
			}
		}

		/// <summary>
		/// A Char(1) column surfaces as a single char, so comparisons work on one character and
		/// there is no padded string to trim. A NULL column gives null, and the setter's lifted !=
		/// treats two nulls as equal.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Primary Billing Method]", Storage = "_Primary_Billing_Method", DbType = "Char(1)")]
		public char? Primary_Billing_Method
		{
			get
			{
				return this._Primary_Billing_Method;
			}
			set
			{
				if ((this._Primary_Billing_Method != value))
				{
					this._Primary_Billing_Method = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Secondary Billing Method]", Storage = "_Secondary_Billing_Method", DbType = "Char(1)")]
		public char? Secondary_Billing_Method
		{
			get
			{
				return this._Secondary_Billing_Method;
			}
			set
			{
				if ((this._Secondary_Billing_Method != value))
				{
					this._Secondary_Billing_Method = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Tertiary Billing Method]", Storage = "_Tertiary_Billing_Method", DbType = "Char(1)")]
		public char? Tertiary_Billing_Method
		{
			get
			{
				return this._Tertiary_Billing_Method;
			}
			set
			{
				if ((this._Tertiary_Billing_Method != value))
				{
					this._Tertiary_Billing_Method = value;
				}
			}
		}

		/// <summary>
		/// The status columns are single characters, one per numbered slot, and each is nullable.
		/// This class stores whatever character the row holds and does not limit it to any set of
		/// codes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Claim Status 1]", Storage = "_Claim_Status_1", DbType = "Char(1)")]
		public char? Claim_Status_1
		{
			get
			{
				return this._Claim_Status_1;
			}
			set
			{
				if ((this._Claim_Status_1 != value))
				{
					this._Claim_Status_1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Claim Status 2]", Storage = "_Claim_Status_2", DbType = "Char(1)")]
		public char? Claim_Status_2
		{
			get
			{
				return this._Claim_Status_2;
			}
			set
			{
				if ((this._Claim_Status_2 != value))
				{
					this._Claim_Status_2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Claim Status 3]", Storage = "_Claim_Status_3", DbType = "Char(1)")]
		public char? Claim_Status_3
		{
			get
			{
				return this._Claim_Status_3;
			}
			set
			{
				if ((this._Claim_Status_3 != value))
				{
					this._Claim_Status_3 = value;
				}
			}
		}

		/// <summary>
		/// The Date DbType holds only the calendar day, so every value read from this column has a
		/// midnight time of day. Code that compares these values with DateTime.Now has to compare
		/// the Date parts.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Primary Billing Date]", Storage = "_Primary_Billing_Date", DbType = "Date")]
		public System.DateTime? Primary_Billing_Date
		{
			get
			{
				return this._Primary_Billing_Date;
			}
			set
			{
				// DateTime equality compares ticks only and ignores Kind. Assigning the same
				// instant tagged Utc over a value tagged Local skips the write, so the stored Kind
				// stays Local.
				if ((this._Primary_Billing_Date != value))
				{
					this._Primary_Billing_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Secondary Billing Date]", Storage = "_Secondary_Billing_Date", DbType = "Date")]
		public System.DateTime? Secondary_Billing_Date
		{
			get
			{
				return this._Secondary_Billing_Date;
			}
			set
			{
				if ((this._Secondary_Billing_Date != value))
				{
					this._Secondary_Billing_Date = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Tertiary Billing Date]", Storage = "_Tertiary_Billing_Date", DbType = "Date")]
		public System.DateTime? Tertiary_Billing_Date
		{
			get
			{
				return this._Tertiary_Billing_Date;
			}
			set
			{
				if ((this._Tertiary_Billing_Date != value))
				{
					this._Tertiary_Billing_Date = value;
				}
			}
		}

		/// <summary>
		/// SmallInt maps to short?, which limits a count to the range -32768 to 32767. Arithmetic
		/// that pushes a count past 32767 wraps in unchecked C# code before it ever reaches this
		/// property.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Primary Submission Count]", Storage = "_Primary_Submission_Count", DbType = "SmallInt")]
		public short? Primary_Submission_Count
		{
			get
			{
				return this._Primary_Submission_Count;
			}
			set
			{
				if ((this._Primary_Submission_Count != value))
				{
					this._Primary_Submission_Count = value;
				}
			}
		}

		/// <summary>
		/// The database column is spelled "Cnt", unlike "Count" in the primary and tertiary
		/// columns. The explicit Name has to match the database exactly. Renaming the property
		/// alone leaves the mapping intact, but editing the Name string breaks it.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Secondary Submission Cnt]", Storage = "_Secondary_Submission_Cnt", DbType = "SmallInt")]
		public short? Secondary_Submission_Cnt
		{
			get
			{
				return this._Secondary_Submission_Cnt;
			}
			set
			{
				if ((this._Secondary_Submission_Cnt != value))
				{
					this._Secondary_Submission_Cnt = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Tertiary Submission Count]", Storage = "_Tertiary_Submission_Count", DbType = "SmallInt")]
		public short? Tertiary_Submission_Count
		{
			get
			{
				return this._Tertiary_Submission_Count;
			}
			set
			{
				if ((this._Tertiary_Submission_Count != value))
				{
					this._Tertiary_Submission_Count = value;
				}
			}
		}

		/// <summary>
		/// Date_Created is mapped as Date and keeps only the day, while Date_Modified further down
		/// is DateTime2 and keeps the time. The two values therefore cannot be compared to the
		/// minute.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Date Created]", Storage = "_Date_Created", DbType = "Date")]
		public System.DateTime? Date_Created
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
		/// Comment has no Name, so its column is the member name. VarChar(MAX) is variable-length,
		/// so unlike the Char columns its text comes back without added trailing spaces.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Comment", DbType = "VarChar(MAX)")]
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

		/// <summary>
		/// The initial billing dates are Date columns, one per numbered slot, and sit alongside the
		/// separate billing-date columns. No code here links the two sets or fills one from the
		/// other.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Initial Billing Date 1]", Storage = "_Initial_Billing_Date_1", DbType = "Date")]
		public System.DateTime? Initial_Billing_Date_1
		{
			get
			{
				return this._Initial_Billing_Date_1;
			}
			set
			{
				if ((this._Initial_Billing_Date_1 != value))
				{
					this._Initial_Billing_Date_1 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Initial Billing Date 2]", Storage = "_Initial_Billing_Date_2", DbType = "Date")]
		public System.DateTime? Initial_Billing_Date_2
		{
			get
			{
				return this._Initial_Billing_Date_2;
			}
			set
			{
				if ((this._Initial_Billing_Date_2 != value))
				{
					this._Initial_Billing_Date_2 = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Initial Billing Date 3]", Storage = "_Initial_Billing_Date_3", DbType = "Date")]
		public System.DateTime? Initial_Billing_Date_3
		{
			get
			{
				return this._Initial_Billing_Date_3;
			}
			set
			{
				if ((this._Initial_Billing_Date_3 != value))
				{
					this._Initial_Billing_Date_3 = value;
				}
			}
		}

		/// <summary>
		/// User_Code is Char(10), so it comes back padded to ten characters like the other
		/// fixed-length codes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[User Code]", Storage = "_User_Code", DbType = "Char(10)")]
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
		/// Diagnosis codes 1 to 4 use bracketed names with spaces. Codes 5 to 12 further down have
		/// no Name and map to member names without a separator. Code that builds column names for
		/// all twelve has to handle both spellings.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Diagnosis Code 1]", Storage = "_Diagnosis_Code_1", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Diagnosis Code 2]", Storage = "_Diagnosis_Code_2", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Diagnosis Code 3]", Storage = "_Diagnosis_Code_3", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Diagnosis Code 4]", Storage = "_Diagnosis_Code_4", DbType = "Char(10)")]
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
		/// DateTime2 keeps the time of day to 100-nanosecond precision, which matches .NET DateTime
		/// ticks. A value read here carries its full time, unlike values from the Date columns.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Date Modified]", Storage = "_Date_Modified", DbType = "DateTime2")]
		public System.DateTime? Date_Modified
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
		/// There is no Name here, so this maps to a column called Frequency_Type. Like the other
		/// single-character columns, it surfaces as char?.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Frequency_Type", DbType = "Char(1)")]
		public char? Frequency_Type
		{
			get
			{
				return this._Frequency_Type;
			}
			set
			{
				if ((this._Frequency_Type != value))
				{
					this._Frequency_Type = value;
				}
			}
		}

		/// <summary>
		/// Facility has no Name, so it maps by member name, and its Char(5) values come back padded
		/// to five characters.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Facility", DbType = "Char(5)")]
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
		/// First_Date_of_Service is DateTime2, so it keeps the time of day, unlike the Date-typed
		/// billing and creation dates.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[First Date of Service]", Storage = "_First_Date_of_Service", DbType = "DateTime2")]
		public System.DateTime? First_Date_of_Service
		{
			get
			{
				return this._First_Date_of_Service;
			}
			set
			{
				if ((this._First_Date_of_Service != value))
				{
					this._First_Date_of_Service = value;
				}
			}
		}

		/// <summary>
		/// Decimal(22,4) holds up to 18 integer digits and exactly four fractional digits. Values
		/// read back carry scale 4: 12.5 comes back as 12.5000. That compares equal to 12.5m in C#,
		/// but ToString prints the trailing zeros.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Amount", DbType = "Decimal(22,4)")]
		public decimal? Amount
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

		/// <summary>
		/// Bit maps to bool?, which has three states: true, false and null. Code that tests these
		/// flags with `== true` treats null the same as false.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Primary Sent]", Storage = "_Primary_Sent", DbType = "Bit")]
		public bool? Primary_Sent
		{
			get
			{
				return this._Primary_Sent;
			}
			set
			{
				if ((this._Primary_Sent != value))
				{
					this._Primary_Sent = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Secondary Sent]", Storage = "_Secondary_Sent", DbType = "Bit")]
		public bool? Secondary_Sent
		{
			get
			{
				return this._Secondary_Sent;
			}
			set
			{
				if ((this._Secondary_Sent != value))
				{
					this._Secondary_Sent = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Tertiary Sent]", Storage = "_Tertiary_Sent", DbType = "Bit")]
		public bool? Tertiary_Sent
		{
			get
			{
				return this._Tertiary_Sent;
			}
			set
			{
				if ((this._Tertiary_Sent != value))
				{
					this._Tertiary_Sent = value;
				}
			}
		}

		/// <summary>
		/// Diagnosis_Code5 has no Name, so it maps to a column named Diagnosis_Code5 rather than a
		/// bracketed name with spaces. Codes 6 to 8 follow the same pattern.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code5", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code6", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code7", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code8", DbType = "Char(10)")]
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
		/// Each diagnosis code has its own nullable Char(1) POA column, mapped by member name.
		/// Nothing here requires a POA value to be present when its diagnosis code is set, or the
		/// reverse.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code1_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code1_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code2_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code2_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code3_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code3_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code4_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code4_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code5_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code5_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code6_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code6_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code7_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code7_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code8_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code8_POA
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
		/// Note_Reference_Code is Char(3), so a two-character value returns with one trailing
		/// space.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Note Reference Code]", Storage = "_Note_Reference_Code", DbType = "Char(3)")]
		public string Note_Reference_Code
		{
			get
			{
				return this._Note_Reference_Code;
			}
			set
			{
				if ((this._Note_Reference_Code != value))
				{
					this._Note_Reference_Code = value;
				}
			}
		}

		/// <summary>
		/// Claim_Note is Char(80), so even a short note comes back padded to eighty characters and
		/// usually needs TrimEnd before display.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Claim Note]", Storage = "_Claim_Note", DbType = "Char(80)")]
		public string Claim_Note
		{
			get
			{
				return this._Claim_Note;
			}
			set
			{
				if ((this._Claim_Note != value))
				{
					this._Claim_Note = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Contract Type Code]", Storage = "_Contract_Type_Code", DbType = "Char(2)")]
		public string Contract_Type_Code
		{
			get
			{
				return this._Contract_Type_Code;
			}
			set
			{
				if ((this._Contract_Type_Code != value))
				{
					this._Contract_Type_Code = value;
				}
			}
		}

		/// <summary>
		/// Contract_Amount uses the same Decimal(22,4) mapping as Amount, so values carry four
		/// fractional digits when read back.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Contract Amount]", Storage = "_Contract_Amount", DbType = "Decimal(22,4)")]
		public decimal? Contract_Amount
		{
			get
			{
				return this._Contract_Amount;
			}
			set
			{
				if ((this._Contract_Amount != value))
				{
					this._Contract_Amount = value;
				}
			}
		}

		/// <summary>
		/// Float maps to double?, so values such as 0.1 carry binary rounding. Because NaN never
		/// equals itself, the setter's != always treats an incoming NaN as different and assigns
		/// it.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Contract Percent]", Storage = "_Contract_Percent", DbType = "Float")]
		public double? Contract_Percent
		{
			get
			{
				return this._Contract_Percent;
			}
			set
			{
				if ((this._Contract_Percent != value))
				{
					this._Contract_Percent = value;
				}
			}
		}

		/// <summary>
		/// Contract_Code is Char(50) and pads to fifty characters, the widest of the fixed-length
		/// code columns.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Contract Code]", Storage = "_Contract_Code", DbType = "Char(50)")]
		public string Contract_Code
		{
			get
			{
				return this._Contract_Code;
			}
			set
			{
				if ((this._Contract_Code != value))
				{
					this._Contract_Code = value;
				}
			}
		}

		/// <summary>
		/// Terms_Discount_Percent is also a Float column. The class does no scaling, so whether a
		/// stored value means 5 or 0.05 is decided by the code that reads it.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Terms Discount Percent]", Storage = "_Terms_Discount_Percent", DbType = "Float")]
		public double? Terms_Discount_Percent
		{
			get
			{
				return this._Terms_Discount_Percent;
			}
			set
			{
				if ((this._Terms_Discount_Percent != value))
				{
					this._Terms_Discount_Percent = value;
				}
			}
		}

		/// <summary>
		/// Contract_Version_Identifier is Char(30), so shorter identifiers come back padded to
		/// thirty characters.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Contract Version Identifier]", Storage = "_Contract_Version_Identifier", DbType = "Char(30)")]
		public string Contract_Version_Identifier
		{
			get
			{
				return this._Contract_Version_Identifier;
			}
			set
			{
				if ((this._Contract_Version_Identifier != value))
				{
					this._Contract_Version_Identifier = value;
				}
			}
		}

		/// <summary>
		/// Codes 9 to 12 repeat the pattern of codes 5 to 8: no Name, Char(10), and a column name
		/// equal to the member name.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code9", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code10", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code11", DbType = "Char(10)")]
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code12", DbType = "Char(10)")]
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
		/// The POA columns for codes 9 to 12 mirror those for 1 to 8, one Char(1) column per
		/// diagnosis code, each mapped by member name.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code9_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code9_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code10_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code10_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code11_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code11_POA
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage = "_Diagnosis_Code12_POA", DbType = "Char(1)")]
		public char? Diagnosis_Code12_POA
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
		/// This is the last mapped column. It has a bracketed Name with spaces and the same
		/// Decimal(22,4) mapping as the other amount columns, so its values also come back with
		/// four fractional digits.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Name = "[Purch Svc Amt]", Storage = "_Purch_Svc_Amt", DbType = "Decimal(22,4)")]
		public decimal? Purch_Svc_Amt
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

		#endregion Column Mappings ##
	}
}
