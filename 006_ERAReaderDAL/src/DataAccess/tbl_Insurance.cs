/*
 * Maps rows of dbo.tbl_Insurance to objects for LINQ to SQL and reports every property change
 * through INotifyPropertyChanging and INotifyPropertyChanged. Each setter first checks that the
 * value really differs. It then calls the partial Changing hook, raises PropertyChanging, writes
 * the backing field, raises PropertyChanged with the property name and finally calls the partial
 * Changed hook. A DataContext tracking these objects listens for PropertyChanging to learn that an
 * entity is about to be modified, and binding code can listen for PropertyChanged. N_Insurance_ID
 * is the database-generated primary key, so rows can be inserted, updated and deleted as well as
 * queried.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Data.Linq;
using System.Data.Linq.Mapping;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Insurance")]
	public partial class tbl_Insurance : INotifyPropertyChanging, INotifyPropertyChanged
	{
		/// <summary>
		/// Raised before a field changes. LINQ to SQL subscribes to it on tracked entities and uses
		/// the first notification to copy the original values it later compares against when
		/// building updates.
		/// </summary>
		public event PropertyChangingEventHandler PropertyChanging;
		/// <summary>
		/// Raised after the field already holds the new value, with the property name, so handlers
		/// that read the property see the new value.
		/// </summary>
		public event PropertyChangedEventHandler PropertyChanged;

		/// <summary>
		/// One static argument object with an empty property name is passed for every
		/// PropertyChanging event, whichever property changes. Handlers therefore cannot tell from
		/// the arguments which property is about to change.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);

		/// <summary>
		/// Backing field of the primary key. Because Storage names it, LINQ to SQL writes loaded
		/// values straight here, so neither hooks nor events fire while rows are read.
		/// </summary>
		private decimal _N_Insurance_ID;

		private string _VC_Insurance_Company_Name;

		private string _VC_Insurance_Address1;

		private string _VC_Insurance_Address2;

		private string _VC_Insurance_City;

		private string _VC_Insurance_State;

		private string _VC_Insurance_Zip_Code;

		private string _VC_Insurance_PO_Box;

		private string _VC_insurance_Country;

		private string _VC_Insurance_Phone;

		private string _VC_Insurance_Fax;

		private string _VC_Insurance_Email_ID;

		private string _VC_Insurance_Service_Code;

		private string _VC_Insurance_RSS_Link;

		/// <summary>
		/// Nullable decimal column; null and 0 are distinct, and switching between them counts as a
		/// change.
		/// </summary>
		private System.Nullable<decimal> _N_Insurance_Third_party_ID;

		private string _VC_Insurance_Alias_Name;

		private string _VC_Insurance_Memo;

		private string _VC_Insurance_CreatedBy_IDF;

		private System.Nullable<System.DateTime> _SDT_Insurance_Created_ON;

		private string _VC_Insurance_ModifiedBy_IDF;

		private System.Nullable<System.DateTime> _SDT_Insurance_Modified_ON;

		/// <summary>
		/// Three-state flag: null, false and true are all distinct to the setter.
		/// </summary>
		private System.Nullable<bool> _B_Insurance_Is_Deleted;

		private string _VC_Insurance_Company_Code;

		private System.Nullable<bool> _B_Is_Bill_Electronic;

		private System.Nullable<bool> _B_Is_Claim_Bill_Electronic;

		private string _VC_HF_Payer_ID;

		private string _HF_Claim_PayerID;

		/// <summary>
		/// The only string field whose column is mapped with CanBeNull=false; see its property.
		/// </summary>
		private string _Emdeon837ID;

		#region Extensibility Method Definitions
		/// <summary>
		/// Partial hooks that another part of this class may implement; unimplemented ones vanish
		/// together with their calls. In every setter the Changing hook runs before
		/// PropertyChanging is raised and the Changed hook after PropertyChanged. A hook
		/// implementation therefore sees the same before/after split as event handlers.
		/// </summary>
		partial void OnCreated();
		partial void OnN_Insurance_IDChanging(decimal value);
		partial void OnN_Insurance_IDChanged();
		partial void OnVC_Insurance_Company_NameChanging(string value);
		partial void OnVC_Insurance_Company_NameChanged();
		partial void OnVC_Insurance_Address1Changing(string value);
		partial void OnVC_Insurance_Address1Changed();
		partial void OnVC_Insurance_Address2Changing(string value);
		partial void OnVC_Insurance_Address2Changed();
		partial void OnVC_Insurance_CityChanging(string value);
		partial void OnVC_Insurance_CityChanged();
		partial void OnVC_Insurance_StateChanging(string value);
		partial void OnVC_Insurance_StateChanged();
		partial void OnVC_Insurance_Zip_CodeChanging(string value);
		partial void OnVC_Insurance_Zip_CodeChanged();
		partial void OnVC_Insurance_PO_BoxChanging(string value);
		partial void OnVC_Insurance_PO_BoxChanged();
		partial void OnVC_insurance_CountryChanging(string value);
		partial void OnVC_insurance_CountryChanged();
		partial void OnVC_Insurance_PhoneChanging(string value);
		partial void OnVC_Insurance_PhoneChanged();
		partial void OnVC_Insurance_FaxChanging(string value);
		partial void OnVC_Insurance_FaxChanged();
		partial void OnVC_Insurance_Email_IDChanging(string value);
		partial void OnVC_Insurance_Email_IDChanged();
		partial void OnVC_Insurance_Service_CodeChanging(string value);
		partial void OnVC_Insurance_Service_CodeChanged();
		partial void OnVC_Insurance_RSS_LinkChanging(string value);
		partial void OnVC_Insurance_RSS_LinkChanged();
		partial void OnN_Insurance_Third_party_IDChanging(System.Nullable<decimal> value);
		partial void OnN_Insurance_Third_party_IDChanged();
		partial void OnVC_Insurance_Alias_NameChanging(string value);
		partial void OnVC_Insurance_Alias_NameChanged();
		partial void OnVC_Insurance_MemoChanging(string value);
		partial void OnVC_Insurance_MemoChanged();
		partial void OnVC_Insurance_CreatedBy_IDFChanging(string value);
		partial void OnVC_Insurance_CreatedBy_IDFChanged();
		partial void OnSDT_Insurance_Created_ONChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_Insurance_Created_ONChanged();
		partial void OnVC_Insurance_ModifiedBy_IDFChanging(string value);
		partial void OnVC_Insurance_ModifiedBy_IDFChanged();
		partial void OnSDT_Insurance_Modified_ONChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_Insurance_Modified_ONChanged();
		partial void OnB_Insurance_Is_DeletedChanging(System.Nullable<bool> value);
		partial void OnB_Insurance_Is_DeletedChanged();
		partial void OnVC_Insurance_Company_CodeChanging(string value);
		partial void OnVC_Insurance_Company_CodeChanged();
		partial void OnB_Is_Bill_ElectronicChanging(System.Nullable<bool> value);
		partial void OnB_Is_Bill_ElectronicChanged();
		partial void OnB_Is_Claim_Bill_ElectronicChanging(System.Nullable<bool> value);
		partial void OnB_Is_Claim_Bill_ElectronicChanged();
		partial void OnVC_HF_Payer_IDChanging(string value);
		partial void OnVC_HF_Payer_IDChanged();
		partial void OnHF_Claim_PayerIDChanging(string value);
		partial void OnHF_Claim_PayerIDChanged();
		partial void OnEmdeon837IDChanging(string value);
		partial void OnEmdeon837IDChanged();
		#endregion

		/// <summary>
		/// Runs for new objects and for those LINQ to SQL builds while reading rows, as it
		/// materialises through this parameterless constructor.
		/// </summary>
		public tbl_Insurance()
		{
			OnCreated();
		}

		/// <summary>
		/// Primary key generated by the database. LINQ to SQL omits it from inserts and, through
		/// AutoSync.OnInsert, reads the new identity back after the insert. Until then the value is
		/// 0, the field's default.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Insurance_ID
		{
			get
			{
				return this._N_Insurance_ID;
			}
			set
			{
				// Decimal equality ignores trailing zeros, so assigning 10.00 when 10 is stored is
				// no change and raises nothing.
				if ((this._N_Insurance_ID != value))
				{
					this.OnN_Insurance_IDChanging(value);
					// PropertyChanging must fire while the field still holds the old value so that
					// a listener such as the change tracker can capture it. Raised after the
					// assignment, it would hand listeners the new value instead.
					this.SendPropertyChanging();
					this._N_Insurance_ID = value;
					// The string must match the property name exactly. If the property is renamed
					// without updating this literal, listeners would look up a property that does
					// not exist; the same holds for every setter below.
					this.SendPropertyChanged("N_Insurance_ID");
					this.OnN_Insurance_IDChanged();
				}
			}
		}

		/// <summary>
		/// VarChar(200). Like every column here, the setter imposes no length limit of its own, so
		/// over-long text is only met at the database.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Company_Name", DbType="VarChar(200)")]
		public string VC_Insurance_Company_Name
		{
			get
			{
				return this._VC_Insurance_Company_Name;
			}
			set
			{
				if ((this._VC_Insurance_Company_Name != value))
				{
					this.OnVC_Insurance_Company_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Company_Name = value;
					this.SendPropertyChanged("VC_Insurance_Company_Name");
					this.OnVC_Insurance_Company_NameChanged();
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
					this.OnVC_Insurance_Address1Changing(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Address1 = value;
					this.SendPropertyChanged("VC_Insurance_Address1");
					this.OnVC_Insurance_Address1Changed();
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
					this.OnVC_Insurance_Address2Changing(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Address2 = value;
					this.SendPropertyChanged("VC_Insurance_Address2");
					this.OnVC_Insurance_Address2Changed();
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
					this.OnVC_Insurance_CityChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_City = value;
					this.SendPropertyChanged("VC_Insurance_City");
					this.OnVC_Insurance_CityChanged();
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
					this.OnVC_Insurance_StateChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_State = value;
					this.SendPropertyChanged("VC_Insurance_State");
					this.OnVC_Insurance_StateChanged();
				}
			}
		}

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
					this.OnVC_Insurance_Zip_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Zip_Code = value;
					this.SendPropertyChanged("VC_Insurance_Zip_Code");
					this.OnVC_Insurance_Zip_CodeChanged();
				}
			}
		}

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
					this.OnVC_Insurance_PO_BoxChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_PO_Box = value;
					this.SendPropertyChanged("VC_Insurance_PO_Box");
					this.OnVC_Insurance_PO_BoxChanged();
				}
			}
		}

		/// <summary>
		/// Property name, storage name and the SendPropertyChanged literal all keep the lower-case
		/// "insurance" of this member, so a rename has to change all of them together.
		/// </summary>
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
					this.OnVC_insurance_CountryChanging(value);
					this.SendPropertyChanging();
					this._VC_insurance_Country = value;
					this.SendPropertyChanged("VC_insurance_Country");
					this.OnVC_insurance_CountryChanged();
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
					this.OnVC_Insurance_PhoneChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Phone = value;
					this.SendPropertyChanged("VC_Insurance_Phone");
					this.OnVC_Insurance_PhoneChanged();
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
					this.OnVC_Insurance_FaxChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Fax = value;
					this.SendPropertyChanged("VC_Insurance_Fax");
					this.OnVC_Insurance_FaxChanged();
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
					this.OnVC_Insurance_Email_IDChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Email_ID = value;
					this.SendPropertyChanged("VC_Insurance_Email_ID");
					this.OnVC_Insurance_Email_IDChanged();
				}
			}
		}

		/// <summary>
		/// At 1000 characters this is wider than most string columns here; the setter neither
		/// splits nor checks the value.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Service_Code", DbType="VarChar(1000)")]
		public string VC_Insurance_Service_Code
		{
			get
			{
				return this._VC_Insurance_Service_Code;
			}
			set
			{
				if ((this._VC_Insurance_Service_Code != value))
				{
					this.OnVC_Insurance_Service_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Service_Code = value;
					this.SendPropertyChanged("VC_Insurance_Service_Code");
					this.OnVC_Insurance_Service_CodeChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_RSS_Link", DbType="VarChar(100)")]
		public string VC_Insurance_RSS_Link
		{
			get
			{
				return this._VC_Insurance_RSS_Link;
			}
			set
			{
				if ((this._VC_Insurance_RSS_Link != value))
				{
					this.OnVC_Insurance_RSS_LinkChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_RSS_Link = value;
					this.SendPropertyChanged("VC_Insurance_RSS_Link");
					this.OnVC_Insurance_RSS_LinkChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_Third_party_ID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Insurance_Third_party_ID
		{
			get
			{
				return this._N_Insurance_Third_party_ID;
			}
			set
			{
				// Lifted nullable comparison: null to null is equal and raises nothing, while null
				// to 0 or back is a change.
				if ((this._N_Insurance_Third_party_ID != value))
				{
					this.OnN_Insurance_Third_party_IDChanging(value);
					this.SendPropertyChanging();
					this._N_Insurance_Third_party_ID = value;
					this.SendPropertyChanged("N_Insurance_Third_party_ID");
					this.OnN_Insurance_Third_party_IDChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Alias_Name", DbType="VarChar(3000)")]
		public string VC_Insurance_Alias_Name
		{
			get
			{
				return this._VC_Insurance_Alias_Name;
			}
			set
			{
				if ((this._VC_Insurance_Alias_Name != value))
				{
					this.OnVC_Insurance_Alias_NameChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Alias_Name = value;
					this.SendPropertyChanged("VC_Insurance_Alias_Name");
					this.OnVC_Insurance_Alias_NameChanged();
				}
			}
		}

		/// <summary>
		/// The widest column in the class, at 5000 characters.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Memo", DbType="VarChar(5000)")]
		public string VC_Insurance_Memo
		{
			get
			{
				return this._VC_Insurance_Memo;
			}
			set
			{
				if ((this._VC_Insurance_Memo != value))
				{
					this.OnVC_Insurance_MemoChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Memo = value;
					this.SendPropertyChanged("VC_Insurance_Memo");
					this.OnVC_Insurance_MemoChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_CreatedBy_IDF", DbType="VarChar(20)")]
		public string VC_Insurance_CreatedBy_IDF
		{
			get
			{
				return this._VC_Insurance_CreatedBy_IDF;
			}
			set
			{
				if ((this._VC_Insurance_CreatedBy_IDF != value))
				{
					this.OnVC_Insurance_CreatedBy_IDFChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_CreatedBy_IDF = value;
					this.SendPropertyChanged("VC_Insurance_CreatedBy_IDF");
					this.OnVC_Insurance_CreatedBy_IDFChanged();
				}
			}
		}

		/// <summary>
		/// SmallDateTime rather than DateTime, so the column keeps whole minutes only; the setter
		/// still stores the full DateTime it receives. The modified-on column below uses the same
		/// mapping.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Insurance_Created_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Insurance_Created_ON
		{
			get
			{
				return this._SDT_Insurance_Created_ON;
			}
			set
			{
				// DateTime comparison looks at the tick count and ignores DateTimeKind. Two values
				// with equal ticks but different Kind compare equal, so changing only the Kind
				// raises no events.
				if ((this._SDT_Insurance_Created_ON != value))
				{
					this.OnSDT_Insurance_Created_ONChanging(value);
					this.SendPropertyChanging();
					this._SDT_Insurance_Created_ON = value;
					this.SendPropertyChanged("SDT_Insurance_Created_ON");
					this.OnSDT_Insurance_Created_ONChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_ModifiedBy_IDF", DbType="VarChar(20)")]
		public string VC_Insurance_ModifiedBy_IDF
		{
			get
			{
				return this._VC_Insurance_ModifiedBy_IDF;
			}
			set
			{
				if ((this._VC_Insurance_ModifiedBy_IDF != value))
				{
					this.OnVC_Insurance_ModifiedBy_IDFChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_ModifiedBy_IDF = value;
					this.SendPropertyChanged("VC_Insurance_ModifiedBy_IDF");
					this.OnVC_Insurance_ModifiedBy_IDFChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Insurance_Modified_ON", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Insurance_Modified_ON
		{
			get
			{
				return this._SDT_Insurance_Modified_ON;
			}
			set
			{
				if ((this._SDT_Insurance_Modified_ON != value))
				{
					this.OnSDT_Insurance_Modified_ONChanging(value);
					this.SendPropertyChanging();
					this._SDT_Insurance_Modified_ON = value;
					this.SendPropertyChanged("SDT_Insurance_Modified_ON");
					this.OnSDT_Insurance_Modified_ONChanged();
				}
			}
		}

		/// <summary>
		/// Nullable Bit column. The class itself gives the value no meaning, such as filtering rows
		/// out.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Insurance_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Insurance_Is_Deleted
		{
			get
			{
				return this._B_Insurance_Is_Deleted;
			}
			set
			{
				// Setting false on a null flag passes this check, because the lifted comparison
				// null != false is true.
				if ((this._B_Insurance_Is_Deleted != value))
				{
					this.OnB_Insurance_Is_DeletedChanging(value);
					this.SendPropertyChanging();
					this._B_Insurance_Is_Deleted = value;
					this.SendPropertyChanged("B_Insurance_Is_Deleted");
					this.OnB_Insurance_Is_DeletedChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Insurance_Company_Code", DbType="VarChar(50)")]
		public string VC_Insurance_Company_Code
		{
			get
			{
				return this._VC_Insurance_Company_Code;
			}
			set
			{
				if ((this._VC_Insurance_Company_Code != value))
				{
					this.OnVC_Insurance_Company_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Insurance_Company_Code = value;
					this.SendPropertyChanged("VC_Insurance_Company_Code");
					this.OnVC_Insurance_Company_CodeChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Bill_Electronic", DbType="Bit")]
		public System.Nullable<bool> B_Is_Bill_Electronic
		{
			get
			{
				return this._B_Is_Bill_Electronic;
			}
			set
			{
				if ((this._B_Is_Bill_Electronic != value))
				{
					this.OnB_Is_Bill_ElectronicChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Bill_Electronic = value;
					this.SendPropertyChanged("B_Is_Bill_Electronic");
					this.OnB_Is_Bill_ElectronicChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Claim_Bill_Electronic", DbType="Bit")]
		public System.Nullable<bool> B_Is_Claim_Bill_Electronic
		{
			get
			{
				return this._B_Is_Claim_Bill_Electronic;
			}
			set
			{
				if ((this._B_Is_Claim_Bill_Electronic != value))
				{
					this.OnB_Is_Claim_Bill_ElectronicChanging(value);
					this.SendPropertyChanging();
					this._B_Is_Claim_Bill_Electronic = value;
					this.SendPropertyChanged("B_Is_Claim_Bill_Electronic");
					this.OnB_Is_Claim_Bill_ElectronicChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_HF_Payer_ID", DbType="VarChar(20)")]
		public string VC_HF_Payer_ID
		{
			get
			{
				return this._VC_HF_Payer_ID;
			}
			set
			{
				if ((this._VC_HF_Payer_ID != value))
				{
					this.OnVC_HF_Payer_IDChanging(value);
					this.SendPropertyChanging();
					this._VC_HF_Payer_ID = value;
					this.SendPropertyChanged("VC_HF_Payer_ID");
					this.OnVC_HF_Payer_IDChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_HF_Claim_PayerID", DbType="VarChar(20)")]
		public string HF_Claim_PayerID
		{
			get
			{
				return this._HF_Claim_PayerID;
			}
			set
			{
				if ((this._HF_Claim_PayerID != value))
				{
					this.OnHF_Claim_PayerIDChanging(value);
					this.SendPropertyChanging();
					this._HF_Claim_PayerID = value;
					this.SendPropertyChanged("HF_Claim_PayerID");
					this.OnHF_Claim_PayerIDChanged();
				}
			}
		}

		/// <summary>
		/// CanBeNull=false maps a column that refuses NULL. Yet the setter accepts null like any
		/// other string, and a new instance starts with null here, so a value has to be assigned
		/// before the row is inserted.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Emdeon837ID", DbType="VarChar(50)", CanBeNull=false)]
		public string Emdeon837ID
		{
			get
			{
				return this._Emdeon837ID;
			}
			set
			{
				if ((this._Emdeon837ID != value))
				{
					this.OnEmdeon837IDChanging(value);
					this.SendPropertyChanging();
					this._Emdeon837ID = value;
					this.SendPropertyChanged("Emdeon837ID");
					this.OnEmdeon837IDChanged();
				}
			}
		}
		
		/// <summary>
		/// Called by every setter before the field is written. It is protected virtual so a derived
		/// class can replace how the event is raised, and it checks for subscribers first because
		/// invoking a null delegate would throw.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				// Passes the shared empty-name args, so this path allocates nothing per change.
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Called after the field is written, with the setter's literal property name.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			if ((this.PropertyChanged != null))
			{
				// Unlike the changing path, each call builds a new args object to carry the
				// property name.
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
#pragma warning restore 1591
