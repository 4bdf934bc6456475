/*
 * Maps one row of the table named in the TableAttribute to a LINQ to SQL entity, with one property
 * per column and a private backing field behind each property. Every setter follows the same
 * sequence: it compares the new value with the stored one, and only when they differ does it raise
 * PropertyChanging, store the value and then raise PropertyChanged with the property's name. Each
 * ColumnAttribute names the backing field as Storage, so LINQ to SQL reads and writes that field
 * directly when it loads rows or syncs generated keys, and those writes raise no events. A
 * DataContext tracking the object listens to PropertyChanging to learn that the object is about to
 * be modified before SubmitChanges.
 */
using System;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Data;
using System.Linq.Expressions;
using System.ComponentModel;

namespace ERAReader.DAL.DataAccess
{
	/// <summary>
	/// The dbo schema is part of the name. LINQ to SQL builds its SELECT, INSERT and UPDATE
	/// statements from this string, so renaming the table or moving it to another schema means
	/// changing it here.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Emdeon_ERAs")]
	public class tbl_Emdeon_ERA : INotifyPropertyChanging, INotifyPropertyChanged
	{
		#region Private fields
		/// <summary>
		/// One shared instance is passed with every PropertyChanging event, so the setters allocate
		/// nothing for that event. Its property name is empty, so listeners learn that the object
		/// is about to change but not which property. Only PropertyChanged carries a name.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);

		/// <summary>
		/// Holds the identity key. On a new object it stays 0 until an insert is submitted and the
		/// database-assigned value is copied back into this field.
		/// </summary>
		private decimal _N_ERA_Id;

		private decimal _N_Seg_IdF;

		private string _VC_Financial_Handling_Code;

		/// <summary>
		/// Nullable so that a row whose amount column is NULL loads as null rather than as 0.
		/// </summary>
		private decimal? _Payment_Amount;

		private string _Credit_Debit_Flag;

		private string _Payment_Method_Code;

		private string _Payer_Bank_ABA_Routing_Number;

		private string _Payer_Account_Number;

		private string _Payee_Bank_ABA_Routing_Number;

		private string _Payee_Account_Number;

		private string _Version_Number;

		/// <summary>
		/// Nullable like Production_Date. A missing date stays null instead of DateTime.MinValue,
		/// which is outside the range a SmallDateTime column can hold.
		/// </summary>
		private DateTime? _Payment_Effective_Date;

		private string _EFT_Check_Reference_Number;

		private string _Payers_Tin;

		private string _Receiver_Identification;

		private DateTime? _Production_Date;

		private string _Payer_Id;

		private string _VC_PR_Name;

		private string _Medicaid_Service_PlanID;

		private string _VC_PR_Address1;

		private string _VC_PR_Address2;

		private string _PR_City;

		private string _PR_State;

		private string _PR_ZipCode;

		private string _Additional_Payer_Id;

		private string _PR_Business_Contact_Name;

		private string _PR_Business_Contact_Type;

		private string _PR_Business_Contact_number;

		private string _PR_Technical_Contact_Name;

		private string _PR_Technical_Contact_Type;

		private string _PR_Technical_Contact_Number;

		private string _PR_WebSite;

		private string _PE_Name;

		private string _PE_NPI;

		private string _PE_Address_1;

		private string _PE_Address_2;

		private string _PE_City;

		private string _PE_State;

		private string _PE_ZipCode;

		private string _PE_TaxID;

		private string _Payment_Delivery_Mode;

		private string _Delivery_Name;

		private string _Delivery_Number;

		/// <summary>
		/// ClientId and N_InsuranceId are nullable decimals, unlike N_ERA_Id and N_Seg_IdF, so
		/// either may be left unset and is then inserted as NULL.
		/// </summary>
		private decimal? _ClientId;

		private decimal? _N_InsuranceId;
    #endregion

    #region Contructor
    /// <summary>
    /// Leaves every field at its default: 0 for N_ERA_Id and N_Seg_IdF, and null for every string,
    /// nullable decimal and nullable date. No events are raised, since no setter runs.
    /// </summary>
    public tbl_Emdeon_ERA()
		{
    }
    #endregion
		
		#region ERA ID
    /// <summary>
    /// IsDbGenerated makes LINQ to SQL leave this column out of the INSERT and let the database
    /// assign the identity. AutoSync.OnInsert then reads the new value back into _N_ERA_Id after
    /// SubmitChanges. As the primary key, this value is how the DataContext identifies the object,
    /// and LINQ to SQL rejects a change to it on a tracked object when changes are submitted.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ERA_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_ERA_Id
		{
			get
			{
				return this._N_ERA_Id;
			}
			set
			{
				// Skipping equal values keeps the object from being marked as modified when the
				// same value is assigned again. Decimal compares by value, so assigning 5.00 when
				// the field holds 5 counts as equal and fires no events.
				if ((this._N_ERA_Id != value))
				{
					// PropertyChanging must fire before the field is written, because the tracking
					// DataContext captures the original values when it receives it. Raising it
					// after the assignment would record the new value as the original.
					this.SendPropertyChanging();
					this._N_ERA_Id = value;
					// The string must match the property name exactly, since binding code and
					// other PropertyChanged listeners look the property up by this name.
					this.SendPropertyChanged("N_ERA_Id");
				}
			}
		}
    #endregion

    #region Segment ID
    /// <summary>
    /// The column is NOT NULL and the property is a non-nullable decimal. A new object that never
    /// sets this property therefore inserts 0 rather than failing for a missing value.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Seg_IdF", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Seg_IdF
		{
			get
			{
				return this._N_Seg_IdF;
			}
			set
			{
				if ((this._N_Seg_IdF != value))
				{
					this.SendPropertyChanging();
					this._N_Seg_IdF = value;
					this.SendPropertyChanged("N_Seg_IdF");
				}
			}
		}  
    #endregion

    #region Financial Handling Code
    /// <summary>
    /// The setter does not check the length against the column. A value longer than five characters
    /// is stored in memory unchanged and reaches the database as it is, like every other text
    /// property in this class.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Financial_Handling_Code", DbType="VarChar(5)")]
		public string VC_Financial_Handling_Code
		{
			get
			{
				return this._VC_Financial_Handling_Code;
			}
			set
			{
				if ((this._VC_Financial_Handling_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Financial_Handling_Code = value;
					this.SendPropertyChanged("VC_Financial_Handling_Code");
				}
			}
		} 
    #endregion

    #region Payment Amount
    /// <summary>
    /// The column keeps two decimal places while the decimal field can hold more. The setter does
    /// not round, so 10.005 stays 10.005 in memory until it is written to the column.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payment_Amount", DbType="Decimal(18,2)")]
		public decimal? Payment_Amount
		{
			get
			{
				return this._Payment_Amount;
			}
			set
			{
				// Lifted comparison on decimal?: null against null counts as equal and fires
				// nothing, while null against 0 counts as different. Setting 0 on an unset amount
				// therefore raises both events.
				if ((this._Payment_Amount != value))
				{
					this.SendPropertyChanging();
					this._Payment_Amount = value;
					this.SendPropertyChanged("Payment_Amount");
				}
			}
		} 
    #endregion

    #region Credit_Debit_Flag
    /// <summary>
    /// A one-character column exposed as a string rather than a char. Both null and the empty
    /// string are possible values, and the setter treats them as different, so switching from null
    /// to the empty string raises both events.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Credit_Debit_Flag", DbType="VarChar(1)")]
		public string Credit_Debit_Flag
		{
			get
			{
				return this._Credit_Debit_Flag;
			}
			set
			{
				if ((this._Credit_Debit_Flag != value))
				{
					this.SendPropertyChanging();
					this._Credit_Debit_Flag = value;
					this.SendPropertyChanged("Credit_Debit_Flag");
				}
			}
		}     
    #endregion

    #region Payment_Method_Code
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payment_Method_Code", DbType="VarChar(10)")]
		public string Payment_Method_Code
		{
			get
			{
				return this._Payment_Method_Code;
			}
			set
			{
				if ((this._Payment_Method_Code != value))
				{
					this.SendPropertyChanging();
					this._Payment_Method_Code = value;
					this.SendPropertyChanged("Payment_Method_Code");
				}
			}
		}

    #endregion

    #region Payer Bank ABA Routing Number
    /// <summary>
    /// Routing and account numbers are kept as text, so leading zeros and any non-digit characters
    /// survive the round trip to the database.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payer_Bank_ABA_Routing_Number", DbType="VarChar(50)")]
		public string Payer_Bank_ABA_Routing_Number
		{
			get
			{
				return this._Payer_Bank_ABA_Routing_Number;
			}
			set
			{
				if ((this._Payer_Bank_ABA_Routing_Number != value))
				{
					this.SendPropertyChanging();
					this._Payer_Bank_ABA_Routing_Number = value;
					this.SendPropertyChanged("Payer_Bank_ABA_Routing_Number");
				}
			}
		}

    #endregion

    #region Payer Account Number
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payer_Account_Number", DbType="VarChar(50)")]
		public string Payer_Account_Number
		{
			get
			{
				return this._Payer_Account_Number;
			}
			set
			{
				if ((this._Payer_Account_Number != value))
				{
					this.SendPropertyChanging();
					this._Payer_Account_Number = value;
					this.SendPropertyChanged("Payer_Account_Number");
				}
			}
		}    
    #endregion

    #region Payee Bank ABA Routing Number
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payee_Bank_ABA_Routing_Number", DbType="VarChar(50)")]
		public string Payee_Bank_ABA_Routing_Number
		{
			get
			{
				return this._Payee_Bank_ABA_Routing_Number;
			}
			set
			{
				if ((this._Payee_Bank_ABA_Routing_Number != value))
				{
					this.SendPropertyChanging();
					this._Payee_Bank_ABA_Routing_Number = value;
					this.SendPropertyChanged("Payee_Bank_ABA_Routing_Number");
				}
			}
		}
    #endregion

    #region Payee Account Number
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payee_Account_Number", DbType="VarChar(50)")]
		public string Payee_Account_Number
		{
			get
			{
				return this._Payee_Account_Number;
			}
			set
			{
				if ((this._Payee_Account_Number != value))
				{
					this.SendPropertyChanging();
					this._Payee_Account_Number = value;
					this.SendPropertyChanged("Payee_Account_Number");
				}
			}
		}
    #endregion
		
		#region Version Number
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Version_Number", DbType="VarChar(100)")]
		public string Version_Number
		{
			get
			{
				return this._Version_Number;
			}
			set
			{
				if ((this._Version_Number != value))
				{
					this.SendPropertyChanging();
					this._Version_Number = value;
					this.SendPropertyChanged("Version_Number");
				}
			}
		}
    #endregion

    #region Payment Effective Date
    /// <summary>
    /// A SmallDateTime column holds dates from 1900-01-01 through 2079-06-06 and rounds times to
    /// the minute. The setter checks neither the range nor the precision, so seconds kept here do
    /// not survive storage.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payment_Effective_Date", DbType="SmallDateTime")]
		public DateTime? Payment_Effective_Date
		{
			get
			{
				return this._Payment_Effective_Date;
			}
			set
			{
				// DateTime equality compares ticks only. Assigning the same instant with a
				// different DateTimeKind counts as no change and raises no events.
				if ((this._Payment_Effective_Date != value))
				{
					this.SendPropertyChanging();
					this._Payment_Effective_Date = value;
					this.SendPropertyChanged("Payment_Effective_Date");
				}
			}
		}
    #endregion

    #region EFT_Check_Reference_Number
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_EFT_Check_Reference_Number", DbType="VarChar(50)")]
		public string EFT_Check_Reference_Number
		{
			get
			{
				return this._EFT_Check_Reference_Number;
			}
			set
			{
				if ((this._EFT_Check_Reference_Number != value))
				{
					this.SendPropertyChanging();
					this._EFT_Check_Reference_Number = value;
					this.SendPropertyChanged("EFT_Check_Reference_Number");
				}
			}
		}
    #endregion

    #region Payers_Tin
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payers_Tin", DbType="VarChar(50)")]
		public string Payers_Tin
		{
			get
			{
				return this._Payers_Tin;
			}
			set
			{
				if ((this._Payers_Tin != value))
				{
					this.SendPropertyChanging();
					this._Payers_Tin = value;
					this.SendPropertyChanged("Payers_Tin");
				}
			}
		} 
    #endregion

    #region Receiver_Identification
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Receiver_Identification", DbType="VarChar(50)")]
		public string Receiver_Identification
		{
			get
			{
				return this._Receiver_Identification;
			}
			set
			{
				if ((this._Receiver_Identification != value))
				{
					this.SendPropertyChanging();
					this._Receiver_Identification = value;
					this.SendPropertyChanged("Receiver_Identification");
				}
			}
		}
    #endregion

    #region Production_Date
    /// <summary>
    /// Same column type and nullability as Payment_Effective_Date, so the same range and
    /// minute-precision limits apply to values set here.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Production_Date", DbType="SmallDateTime")]
		public DateTime? Production_Date
		{
			get
			{
				return this._Production_Date;
			}
			set
			{
				if ((this._Production_Date != value))
				{
					this.SendPropertyChanging();
					this._Production_Date = value;
					this.SendPropertyChanged("Production_Date");
				}
			}
		}
    #endregion

    #region Payer_Id
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payer_Id", DbType="VarChar(50)")]
		public string Payer_Id
		{
			get
			{
				return this._Payer_Id;
			}
			set
			{
				if ((this._Payer_Id != value))
				{
					this.SendPropertyChanging();
					this._Payer_Id = value;
					this.SendPropertyChanged("Payer_Id");
				}
			}
		}
    #endregion

    #region VC_PR_Name
    /// <summary>
    /// One of only two 200-character columns in the table, the other being PE_Name. Every other
    /// text column is 100 characters wide or narrower.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PR_Name", DbType="VarChar(200)")]
		public string VC_PR_Name
		{
			get
			{
				return this._VC_PR_Name;
			}
			set
			{
				if ((this._VC_PR_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_PR_Name = value;
					this.SendPropertyChanged("VC_PR_Name");
				}
			}
		}
    #endregion

    #region Medicaid Service PlanID
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Medicaid_Service_PlanID", DbType="VarChar(50)")]
		public string Medicaid_Service_PlanID
		{
			get
			{
				return this._Medicaid_Service_PlanID;
			}
			set
			{
				if ((this._Medicaid_Service_PlanID != value))
				{
					this.SendPropertyChanging();
					this._Medicaid_Service_PlanID = value;
					this.SendPropertyChanged("Medicaid_Service_PlanID");
				}
			}
		}

    #endregion

    #region PR Address 1
    /// <summary>
    /// VC_PR_Address1 and VC_PR_Address2 map to separate 100-character columns. Nothing in this
    /// class joins them or requires one to be set when the other is.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PR_Address1", DbType="VarChar(100)")]
		public string VC_PR_Address1
		{
			get
			{
				return this._VC_PR_Address1;
			}
			set
			{
				if ((this._VC_PR_Address1 != value))
				{
					this.SendPropertyChanging();
					this._VC_PR_Address1 = value;
					this.SendPropertyChanged("VC_PR_Address1");
				}
			}
		} 
    #endregion

    #region PR Address 2
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PR_Address2", DbType="VarChar(100)")]
		public string VC_PR_Address2
		{
			get
			{
				return this._VC_PR_Address2;
			}
			set
			{
				if ((this._VC_PR_Address2 != value))
				{
					this.SendPropertyChanging();
					this._VC_PR_Address2 = value;
					this.SendPropertyChanged("VC_PR_Address2");
				}
			}
		}
    #endregion

    #region PR City
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_City", DbType="VarChar(50)")]
		public string PR_City
		{
			get
			{
				return this._PR_City;
			}
			set
			{
				if ((this._PR_City != value))
				{
					this.SendPropertyChanging();
					this._PR_City = value;
					this.SendPropertyChanged("PR_City");
				}
			}
		}
    #endregion

    #region PR State
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_State", DbType="VarChar(50)")]
		public string PR_State
		{
			get
			{
				return this._PR_State;
			}
			set
			{
				if ((this._PR_State != value))
				{
					this.SendPropertyChanging();
					this._PR_State = value;
					this.SendPropertyChanged("PR_State");
				}
			}
		}
    #endregion

    #region PR ZipCode
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_ZipCode", DbType="VarChar(50)")]
		public string PR_ZipCode
		{
			get
			{
				return this._PR_ZipCode;
			}
			set
			{
				if ((this._PR_ZipCode != value))
				{
					this.SendPropertyChanging();
					this._PR_ZipCode = value;
					this.SendPropertyChanged("PR_ZipCode");
				}
			}
		}
    #endregion

    #region Additional Payer Id
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Additional_Payer_Id", DbType="VarChar(50)")]
		public string Additional_Payer_Id
		{
			get
			{
				return this._Additional_Payer_Id;
			}
			set
			{
				if ((this._Additional_Payer_Id != value))
				{
					this.SendPropertyChanging();
					this._Additional_Payer_Id = value;
					this.SendPropertyChanged("Additional_Payer_Id");
				}
			}
		}
    #endregion

    #region PR Business CC Name
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_Business_Contact_Name", DbType="VarChar(100)")]
		public string PR_Business_Contact_Name
		{
			get
			{
				return this._PR_Business_Contact_Name;
			}
			set
			{
				if ((this._PR_Business_Contact_Name != value))
				{
					this.SendPropertyChanging();
					this._PR_Business_Contact_Name = value;
					this.SendPropertyChanged("PR_Business_Contact_Name");
				}
			}
		} 
    #endregion

    #region PR Business Contact Type
    /// <summary>
    /// A ten-character column, the same width as PR_Technical_Contact_Type and Payment_Method_Code.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_Business_Contact_Type", DbType="VarChar(10)")]
		public string PR_Business_Contact_Type
		{
			get
			{
				return this._PR_Business_Contact_Type;
			}
			set
			{
				if ((this._PR_Business_Contact_Type != value))
				{
					this.SendPropertyChanging();
					this._PR_Business_Contact_Type = value;
					this.SendPropertyChanged("PR_Business_Contact_Type");
				}
			}
		} 
    #endregion

    #region PR Business Contact Number
    /// <summary>
    /// The property and its notification string both end in a lowercase n, unlike
    /// PR_Technical_Contact_Number. Renaming one without the other breaks listeners that match on
    /// the name.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_Business_Contact_number", DbType="VarChar(50)")]
		public string PR_Business_Contact_number
		{
			get
			{
				return this._PR_Business_Contact_number;
			}
			set
			{
				if ((this._PR_Business_Contact_number != value))
				{
					this.SendPropertyChanging();
					this._PR_Business_Contact_number = value;
					this.SendPropertyChanged("PR_Business_Contact_number");
				}
			}
		} 
    #endregion

    #region PR Technical Contact Name
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_Technical_Contact_Name", DbType="VarChar(100)")]
		public string PR_Technical_Contact_Name
		{
			get
			{
				return this._PR_Technical_Contact_Name;
			}
			set
			{
				if ((this._PR_Technical_Contact_Name != value))
				{
					this.SendPropertyChanging();
					this._PR_Technical_Contact_Name = value;
					this.SendPropertyChanged("PR_Technical_Contact_Name");
				}
			}
		} 
    #endregion

    #region PR Technical CC Type
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_Technical_Contact_Type", DbType="VarChar(10)")]
		public string PR_Technical_Contact_Type
		{
			get
			{
				return this._PR_Technical_Contact_Type;
			}
			set
			{
				if ((this._PR_Technical_Contact_Type != value))
				{
					this.SendPropertyChanging();
					this._PR_Technical_Contact_Type = value;
					this.SendPropertyChanged("PR_Technical_Contact_Type");
				}
			}
		} 
    #endregion

    #region PR_Technical_Contact_Number
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_Technical_Contact_Number", DbType="VarChar(50)")]
		public string PR_Technical_Contact_Number
		{
			get
			{
				return this._PR_Technical_Contact_Number;
			}
			set
			{
				if ((this._PR_Technical_Contact_Number != value))
				{
					this.SendPropertyChanging();
					this._PR_Technical_Contact_Number = value;
					this.SendPropertyChanged("PR_Technical_Contact_Number");
				}
			}
		} 
    #endregion

    #region PR WebSite
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PR_WebSite", DbType="VarChar(50)")]
		public string PR_WebSite
		{
			get
			{
				return this._PR_WebSite;
			}
			set
			{
				if ((this._PR_WebSite != value))
				{
					this.SendPropertyChanging();
					this._PR_WebSite = value;
					this.SendPropertyChanged("PR_WebSite");
				}
			}
		}
    #endregion

    #region PE_Name
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PE_Name", DbType="VarChar(200)")]
		public string PE_Name
		{
			get
			{
				return this._PE_Name;
			}
			set
			{
				if ((this._PE_Name != value))
				{
					this.SendPropertyChanging();
					this._PE_Name = value;
					this.SendPropertyChanged("PE_Name");
				}
			}
		}
    #endregion

    #region PE_NPI
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PE_NPI", DbType="VarChar(50)")]
		public string PE_NPI
		{
			get
			{
				return this._PE_NPI;
			}
			set
			{
				if ((this._PE_NPI != value))
				{
					this.SendPropertyChanging();
					this._PE_NPI = value;
					this.SendPropertyChanged("PE_NPI");
				}
			}
		} 
    #endregion

    #region PE_Address_1
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PE_Address_1", DbType="VarChar(100)")]
		public string PE_Address_1
		{
			get
			{
				return this._PE_Address_1;
			}
			set
			{
				if ((this._PE_Address_1 != value))
				{
					this.SendPropertyChanging();
					this._PE_Address_1 = value;
					this.SendPropertyChanged("PE_Address_1");
				}
			}
		} 
    #endregion

    #region PE_Address_2
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PE_Address_2", DbType="VarChar(100)")]
		public string PE_Address_2
		{
			get
			{
				return this._PE_Address_2;
			}
			set
			{
				if ((this._PE_Address_2 != value))
				{
					this.SendPropertyChanging();
					this._PE_Address_2 = value;
					this.SendPropertyChanged("PE_Address_2");
				}
			}
		}
    #endregion

    #region PE_City
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PE_City", DbType="VarChar(50)")]
		public string PE_City
		{
			get
			{
				return this._PE_City;
			}
			set
			{
				if ((this._PE_City != value))
				{
					this.SendPropertyChanging();
					this._PE_City = value;
					this.SendPropertyChanged("PE_City");
				}
			}
		}
    #endregion

    #region PE_State
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PE_State", DbType="VarChar(50)")]
		public string PE_State
		{
			get
			{
				return this._PE_State;
			}
			set
			{
				if ((this._PE_State != value))
				{
					this.SendPropertyChanging();
					this._PE_State = value;
					this.SendPropertyChanged("PE_State");
				}
			}
		}
    #endregion

    #region PE_ZipCode
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PE_ZipCode", DbType="VarChar(50)")]
		public string PE_ZipCode
		{
			get
			{
				return this._PE_ZipCode;
			}
			set
			{
				if ((this._PE_ZipCode != value))
				{
					this.SendPropertyChanging();
					this._PE_ZipCode = value;
					this.SendPropertyChanged("PE_ZipCode");
				}
			}
		} 
    #endregion

    #region PE_TaxID
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PE_TaxID", DbType="VarChar(50)")]
		public string PE_TaxID
		{
			get
			{
				return this._PE_TaxID;
			}
			set
			{
				if ((this._PE_TaxID != value))
				{
					this.SendPropertyChanging();
					this._PE_TaxID = value;
					this.SendPropertyChanged("PE_TaxID");
				}
			}
		} 
    #endregion

    #region Payment_Delivery_Mode
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Payment_Delivery_Mode", DbType="VarChar(50)")]
		public string Payment_Delivery_Mode
		{
			get
			{
				return this._Payment_Delivery_Mode;
			}
			set
			{
				if ((this._Payment_Delivery_Mode != value))
				{
					this.SendPropertyChanging();
					this._Payment_Delivery_Mode = value;
					this.SendPropertyChanged("Payment_Delivery_Mode");
				}
			}
		}

    #endregion

    #region Delivery_Name
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Delivery_Name", DbType="VarChar(100)")]
		public string Delivery_Name
		{
			get
			{
				return this._Delivery_Name;
			}
			set
			{
				if ((this._Delivery_Name != value))
				{
					this.SendPropertyChanging();
					this._Delivery_Name = value;
					this.SendPropertyChanged("Delivery_Name");
				}
			}
		}
    #endregion

    #region Delivery_Number
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Delivery_Number", DbType="VarChar(50)")]
		public string Delivery_Number
		{
			get
			{
				return this._Delivery_Number;
			}
			set
			{
				if ((this._Delivery_Number != value))
				{
					this.SendPropertyChanging();
					this._Delivery_Number = value;
					this.SendPropertyChanged("Delivery_Number");
				}
			}
		}
    #endregion

    #region ClientId
    /// <summary>
    /// Mapped as Decimal(18,0), so the column has no room for fractions. The setter still accepts a
    /// fractional value and holds it unchanged in memory.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientId", DbType="Decimal(18,0)")]
		public decimal? ClientId
		{
			get
			{
				return this._ClientId;
			}
			set
			{
				if ((this._ClientId != value))
				{
					this.SendPropertyChanging();
					this._ClientId = value;
					this.SendPropertyChanged("ClientId");
				}
			}
		}
    #endregion

    #region N_InsuranceId
    /// <summary>
    /// Nullable like ClientId. A null here is inserted as NULL, and setting it back to null after a
    /// value raises both events.
    /// </summary>
    [global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_InsuranceId", DbType="Decimal(18,0)")]
		public decimal? N_InsuranceId
		{
			get
			{
				return this._N_InsuranceId;
			}
			set
			{
				if ((this._N_InsuranceId != value))
				{
					this.SendPropertyChanging();
					this._N_InsuranceId = value;
					this.SendPropertyChanged("N_InsuranceId");
				}
			}
		}
    #endregion

    #region Property Chaning Events
    /// <summary>
    /// A DataContext subscribes here when it starts tracking the object. The setters raise this
    /// event through SendPropertyChanging before they write a field.
    /// </summary>
    public event PropertyChangingEventHandler PropertyChanging;

		/// <summary>
		/// Raised after each stored change with the property's name. Unlike PropertyChanging, it
		/// tells binding code and other listeners which property changed.
		/// </summary>
		public event PropertyChangedEventHandler PropertyChanged;

		/// <summary>
		/// Virtual, so a derived class can extend it. An override that does not call this one stops
		/// the DataContext from being told that the object is about to change.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			// With no subscriber, for example on an object not attached to any DataContext,
			// nothing is raised and the setter simply stores the value.
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Virtual like SendPropertyChanging. An override receives the exact name string each
		/// setter passes in.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				// A new args object is created for each call and carries the name given by the
				// setter. A null or empty name would be passed through unchanged.
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}    
    #endregion
	}
}
