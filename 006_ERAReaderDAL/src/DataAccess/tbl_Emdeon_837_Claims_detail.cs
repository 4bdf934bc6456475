#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Emdeon_837_Claims_details")]
	public partial class tbl_Emdeon_837_Claims_detail : INotifyPropertyChanging, INotifyPropertyChanged
	{

		/// <summary>
		/// One shared instance with an empty property name serves every PropertyChanging
		/// notification, so no object is allocated per edit. In exchange, a listener cannot tell
		/// from the arguments which property is about to change, only that the entity is about to
		/// be modified.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);

		/// <summary>
		/// Backing fields named in each ColumnAttribute's Storage. LINQ to SQL writes these
		/// directly when it loads a row, so loading raises no change events and runs no partial
		/// hooks. Non-nullable decimal fields start at 0 until set.
		/// </summary>
		private decimal _N_837_Idf;

		private decimal _N_837Det_Id;

		/// <summary>
		/// Nullable fields stand for nullable columns: null here is written as SQL NULL. A new
		/// instance starts with every nullable field and every string field at null.
		/// </summary>
		private System.Nullable<decimal> _N_ST_Ctrl_Num;

		private string _VC_Claim_Ixtavio_Id;

		private System.Nullable<decimal> _N_Total_Amount;

		private System.Nullable<decimal> _PatientId;

		private System.Nullable<System.DateTime> _DateOfService;

		private string _VC_999_Claim_Status;

		private string _VC_277CA_RPT52_Claim_Status;

		private string _VC_277CA_RPT53_Claim_Status;

		private System.Nullable<decimal> _N_Total_Quantity;

		private System.Nullable<decimal> _N_277CA_RPT52_Total_Accepted_Quantity;

		private System.Nullable<decimal> _N_277CA_RPT52_Total_Accepted_Amount;

		private System.Nullable<bool> _B_999_Claim_Status;

		private System.Nullable<bool> _B_277CA_RPT52_Claim_Status;

		private System.Nullable<bool> _B_277CA_RPT53_Claim_Status;

		private string _VC_Emdeon_Trace_No;

		private string _Vc_Payer_Name;

		private string _Vc_Patient_PlanId;

		private string _VC_Submitted_InsuranceType;

		private string _VC_PayerId;

		private System.Nullable<decimal> _N_277CA_RPT53_Total_Accepted_Quantity;

		private System.Nullable<decimal> _N_277CA_RPT53_Total_Accepted_Amount;

		private string _VC_Emdeon_Status_Category_Code;

		private string _VC_Payer_Status_Category_Code;

		private string _VC_Payer_Trace_No;

		private System.Nullable<int> _N_Status;

		private System.Nullable<System.DateTime> _SDT_TransactionRejectionDate;

		#region Extensibility Method Declarations
		/// <summary>
		/// Partial method hooks. Another part of this partial class may give any of them a body to
		/// validate or react to a value. Any hook left without a body is removed at compile time
		/// together with every call to it, so it costs nothing. Each Changing hook receives the
		/// incoming value while the field still holds the old one.
		/// </summary>
		partial void OnCreated();
		partial void OnN_837_IdfChanging(decimal value);
		partial void OnN_837_IdfChanged();
		partial void On_N_837Det_IdChanging(decimal value);
		partial void On_N_837Det_IdChanged();
		partial void OnN_ST_Ctrl_NumChanging(System.Nullable<decimal> value);
		partial void OnN_ST_Ctrl_NumChanged();
		partial void OnVC_Claim_Ixtavio_IdChanging(string value);
		partial void OnVC_Claim_Ixtavio_IdChanged();
		partial void OnN_Total_AmountChanging(System.Nullable<decimal> value);
		partial void OnN_Total_AmountChanged();
		partial void OnPatientIdChanging(System.Nullable<decimal> value);
		partial void OnPatientIdChanged();
		partial void OnDateOfServiceChanging(System.Nullable<System.DateTime> value);
		partial void OnDateOfServiceChanged();
		partial void OnVC_999_Claim_StatusChanging(string value);
		partial void OnVC_999_Claim_StatusChanged();
		partial void OnVC_277CA_RPT52_Claim_StatusChanging(string value);
		partial void OnVC_277CA_RPT52_Claim_StatusChanged();
		partial void OnVC_277CA_RPT53_Claim_StatusChanging(string value);
		partial void OnVC_277CA_RPT53_Claim_StatusChanged();
		partial void OnN_Total_QuantityChanging(System.Nullable<decimal> value);
		partial void OnN_Total_QuantityChanged();
		partial void OnN_277CA_RPT52_Total_Accepted_QuantityChanging(System.Nullable<decimal> value);
		partial void OnN_277CA_RPT52_Total_Accepted_QuantityChanged();
		partial void OnN_277CA_RPT52_Total_Accepted_AmountChanging(System.Nullable<decimal> value);
		partial void OnN_277CA_RPT52_Total_Accepted_AmountChanged();
		partial void OnB_999_Claim_StatusChanging(System.Nullable<bool> value);
		partial void OnB_999_Claim_StatusChanged();
		partial void OnB_277CA_RPT52_Claim_StatusChanging(System.Nullable<bool> value);
		partial void OnB_277CA_RPT52_Claim_StatusChanged();
		partial void OnB_277CA_RPT53_Claim_StatusChanging(System.Nullable<bool> value);
		partial void OnB_277CA_RPT53_Claim_StatusChanged();
		partial void OnVC_Emdeon_Trace_NoChanging(string value);
		partial void OnVC_Emdeon_Trace_NoChanged();
		partial void OnVc_Payer_NameChanging(string value);
		partial void OnVc_Payer_NameChanged();
		partial void OnVc_Patient_PlanIdChanging(string value);
		partial void OnVc_Patient_PlanIdChanged();
		partial void OnVC_Submitted_InsuranceTypeChanging(string value);
		partial void OnVC_Submitted_InsuranceTypeChanged();
		partial void OnVC_PayerIdChanging(string value);
		partial void OnVC_PayerIdChanged();
		partial void OnN_277CA_RPT53_Total_Accepted_QuantityChanging(System.Nullable<decimal> value);
		partial void OnN_277CA_RPT53_Total_Accepted_QuantityChanged();
		partial void OnN_277CA_RPT53_Total_Accepted_AmountChanging(System.Nullable<decimal> value);
		partial void OnN_277CA_RPT53_Total_Accepted_AmountChanged();
		partial void OnVC_Emdeon_Status_Category_CodeChanging(string value);
		partial void OnVC_Emdeon_Status_Category_CodeChanged();
		partial void OnVC_Payer_Status_Category_CodeChanging(string value);
		partial void OnVC_Payer_Status_Category_CodeChanged();
		partial void OnVC_Payer_Trace_NoChanging(string value);
		partial void OnVC_Payer_Trace_NoChanged();
		partial void OnN_StatusChanging(System.Nullable<int> value);
		partial void OnN_StatusChanged();
		partial void OnSDT_TransactionRejectionDateChanging(System.Nullable<System.DateTime> value);
		partial void OnSDT_TransactionRejectionDateChanged();
		#endregion	

		/// <summary>
		/// Only runs the OnCreated hook, and every field keeps its default. LINQ to SQL also uses
		/// this parameterless constructor when it materializes rows, so OnCreated runs for loaded
		/// entities too, before their column values are filled in.
		/// </summary>
		public tbl_Emdeon_837_Claims_detail()
		{

			OnCreated();
		}

		/// <summary>
		/// The column is NOT NULL and the property is a non-nullable decimal, so a new entity that
		/// is never given a value submits 0 for this column rather than NULL. Decimal(18,0) keeps
		/// no fractional digits.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_837_Idf", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_837_Idf
		{
			get
			{
				return this._N_837_Idf;
			}
			set
			{
				// Assigning the value already held does nothing: no hooks run, no events fire, and
				// the entity is not marked as changed. Decimal equality ignores scale, so with
				// 5.0m stored, assigning 5.00m counts as no change and the stored 5.0m is kept.
				if ((this._N_837_Idf != value))
				{
					// The Changing hook runs first, so an exception thrown from it leaves the
					// field and all listeners untouched.
					this.OnN_837_IdfChanging(value);
					// PropertyChanging is raised before the field is overwritten so that a change
					// tracker subscribed to it can still read the original value. Moving this call
					// after the assignment would let the tracker see only the new value.
					this.SendPropertyChanging();
					this._N_837_Idf = value;
					// The string must match the property name exactly, because listeners such as
					// data binding look properties up by name. Renaming the property without
					// updating this literal would silently break them.
					this.SendPropertyChanged("N_837_Idf");
					// The Changed hook runs last, after listeners have been told, and sees the new
					// field value.
					this.OnN_837_IdfChanged();
				}
			}
		}

		/// <summary>
		/// This is the only IsPrimaryKey column in the class. LINQ to SQL identifies the row by
		/// this value alone when it updates or deletes, and uses it to match loaded rows to
		/// entities it already tracks, so two entities with the same N_837Det_Id count as the same
		/// row.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_837Det_Id", DbType="Decimal(18,0) NOT NULL", IsPrimaryKey=true)]
		public decimal N_837Det_Id
		{
			get
			{
				return this._N_837Det_Id;
			}
			set
			{
				if ((this._N_837Det_Id != value))
				{
					this.On_N_837Det_IdChanging(value);
					this.SendPropertyChanging();
					this._N_837Det_Id = value;
					this.SendPropertyChanged("N_837Det_Id");
					this.On_N_837Det_IdChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ST_Ctrl_Num", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_ST_Ctrl_Num
		{
			get
			{
				return this._N_ST_Ctrl_Num;
			}
			set
			{
				// The != on Nullable<decimal> is lifted. Null compared with null is equal and
				// raises nothing, while null compared with 0 differs, so replacing a NULL column
				// with 0 is a real change and is submitted.
				if ((this._N_ST_Ctrl_Num != value))
				{
					this.OnN_ST_Ctrl_NumChanging(value);
					this.SendPropertyChanging();
					this._N_ST_Ctrl_Num = value;
					this.SendPropertyChanged("N_ST_Ctrl_Num");
					this.OnN_ST_Ctrl_NumChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Claim_Ixtavio_Id", DbType="VarChar(50)")]
		public string VC_Claim_Ixtavio_Id
		{
			get
			{
				return this._VC_Claim_Ixtavio_Id;
			}
			set
			{
				if ((this._VC_Claim_Ixtavio_Id != value))
				{
					this.OnVC_Claim_Ixtavio_IdChanging(value);
					this.SendPropertyChanging();
					this._VC_Claim_Ixtavio_Id = value;
					this.SendPropertyChanged("VC_Claim_Ixtavio_Id");
					this.OnVC_Claim_Ixtavio_IdChanged();
				}
			}
		}

		/// <summary>
		/// Decimal(18,2) holds two fractional digits, unlike the Decimal(18,0) columns around it.
		/// An amount such as 120.50 fits, but 120.505 cannot be stored with all its digits.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Total_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Total_Amount
		{
			get
			{
				return this._N_Total_Amount;
			}
			set
			{
				if ((this._N_Total_Amount != value))
				{
					this.OnN_Total_AmountChanging(value);
					this.SendPropertyChanging();
					this._N_Total_Amount = value;
					this.SendPropertyChanged("N_Total_Amount");
					this.OnN_Total_AmountChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientId", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PatientId
		{
			get
			{
				return this._PatientId;
			}
			set
			{
				if ((this._PatientId != value))
				{
					this.OnPatientIdChanging(value);
					this.SendPropertyChanging();
					this._PatientId = value;
					this.SendPropertyChanged("PatientId");
					this.OnPatientIdChanged();
				}
			}
		}

		/// <summary>
		/// SmallDateTime keeps only whole minutes and has a narrower date range than
		/// System.DateTime. Seconds assigned here are not kept by the column, so a value read back
		/// can differ from the one assigned.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DateOfService", DbType="SmallDateTime")]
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
					this.OnDateOfServiceChanging(value);
					this.SendPropertyChanging();
					this._DateOfService = value;
					this.SendPropertyChanged("DateOfService");
					this.OnDateOfServiceChanged();
				}
			}
		}

		/// <summary>
		/// VarChar(1) holds a single non-Unicode character, while the two sibling status strings
		/// below allow five.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_999_Claim_Status", DbType="VarChar(1)")]
		public string VC_999_Claim_Status
		{
			get
			{
				return this._VC_999_Claim_Status;
			}
			set
			{
				// String != compares contents, not references, so a different string instance with
				// the same characters raises no events. An empty string and null are not equal, so
				// switching between them counts as a change.
				if ((this._VC_999_Claim_Status != value))
				{
					this.OnVC_999_Claim_StatusChanging(value);
					this.SendPropertyChanging();
					this._VC_999_Claim_Status = value;
					this.SendPropertyChanged("VC_999_Claim_Status");
					this.OnVC_999_Claim_StatusChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_277CA_RPT52_Claim_Status", DbType="VarChar(5)")]
		public string VC_277CA_RPT52_Claim_Status
		{
			get
			{
				return this._VC_277CA_RPT52_Claim_Status;
			}
			set
			{
				if ((this._VC_277CA_RPT52_Claim_Status != value))
				{
					this.OnVC_277CA_RPT52_Claim_StatusChanging(value);
					this.SendPropertyChanging();
					this._VC_277CA_RPT52_Claim_Status = value;
					this.SendPropertyChanged("VC_277CA_RPT52_Claim_Status");
					this.OnVC_277CA_RPT52_Claim_StatusChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_277CA_RPT53_Claim_Status", DbType="VarChar(5)")]
		public string VC_277CA_RPT53_Claim_Status
		{
			get
			{
				return this._VC_277CA_RPT53_Claim_Status;
			}
			set
			{
				if ((this._VC_277CA_RPT53_Claim_Status != value))
				{
					this.OnVC_277CA_RPT53_Claim_StatusChanging(value);
					this.SendPropertyChanging();
					this._VC_277CA_RPT53_Claim_Status = value;
					this.SendPropertyChanged("VC_277CA_RPT53_Claim_Status");
					this.OnVC_277CA_RPT53_Claim_StatusChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Total_Quantity", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Total_Quantity
		{
			get
			{
				return this._N_Total_Quantity;
			}
			set
			{
				if ((this._N_Total_Quantity != value))
				{
					this.OnN_Total_QuantityChanging(value);
					this.SendPropertyChanging();
					this._N_Total_Quantity = value;
					this.SendPropertyChanged("N_Total_Quantity");
					this.OnN_Total_QuantityChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_277CA_RPT52_Total_Accepted_Quantity", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_277CA_RPT52_Total_Accepted_Quantity
		{
			get
			{
				return this._N_277CA_RPT52_Total_Accepted_Quantity;
			}
			set
			{
				if ((this._N_277CA_RPT52_Total_Accepted_Quantity != value))
				{
					this.OnN_277CA_RPT52_Total_Accepted_QuantityChanging(value);
					this.SendPropertyChanging();
					this._N_277CA_RPT52_Total_Accepted_Quantity = value;
					this.SendPropertyChanged("N_277CA_RPT52_Total_Accepted_Quantity");
					this.OnN_277CA_RPT52_Total_Accepted_QuantityChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_277CA_RPT52_Total_Accepted_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_277CA_RPT52_Total_Accepted_Amount
		{
			get
			{
				return this._N_277CA_RPT52_Total_Accepted_Amount;
			}
			set
			{
				if ((this._N_277CA_RPT52_Total_Accepted_Amount != value))
				{
					this.OnN_277CA_RPT52_Total_Accepted_AmountChanging(value);
					this.SendPropertyChanging();
					this._N_277CA_RPT52_Total_Accepted_Amount = value;
					this.SendPropertyChanged("N_277CA_RPT52_Total_Accepted_Amount");
					this.OnN_277CA_RPT52_Total_Accepted_AmountChanged();
				}
			}
		}

		/// <summary>
		/// Bit mapped to bool? gives three states: true, false, and null for a NULL column. Code
		/// that tests this value must handle null separately from false.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_999_Claim_Status", DbType="Bit")]
		public System.Nullable<bool> B_999_Claim_Status
		{
			get
			{
				return this._B_999_Claim_Status;
			}
			set
			{
				if ((this._B_999_Claim_Status != value))
				{
					this.OnB_999_Claim_StatusChanging(value);
					this.SendPropertyChanging();
					this._B_999_Claim_Status = value;
					this.SendPropertyChanged("B_999_Claim_Status");
					this.OnB_999_Claim_StatusChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_277CA_RPT52_Claim_Status", DbType="Bit")]
		public System.Nullable<bool> B_277CA_RPT52_Claim_Status
		{
			get
			{
				return this._B_277CA_RPT52_Claim_Status;
			}
			set
			{
				if ((this._B_277CA_RPT52_Claim_Status != value))
				{
					this.OnB_277CA_RPT52_Claim_StatusChanging(value);
					this.SendPropertyChanging();
					this._B_277CA_RPT52_Claim_Status = value;
					this.SendPropertyChanged("B_277CA_RPT52_Claim_Status");
					this.OnB_277CA_RPT52_Claim_StatusChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_277CA_RPT53_Claim_Status", DbType="Bit")]
		public System.Nullable<bool> B_277CA_RPT53_Claim_Status
		{
			get
			{
				return this._B_277CA_RPT53_Claim_Status;
			}
			set
			{
				if ((this._B_277CA_RPT53_Claim_Status != value))
				{
					this.OnB_277CA_RPT53_Claim_StatusChanging(value);
					this.SendPropertyChanging();
					this._B_277CA_RPT53_Claim_Status = value;
					this.SendPropertyChanged("B_277CA_RPT53_Claim_Status");
					this.OnB_277CA_RPT53_Claim_StatusChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Emdeon_Trace_No", DbType="VarChar(50)")]
		public string VC_Emdeon_Trace_No
		{
			get
			{
				return this._VC_Emdeon_Trace_No;
			}
			set
			{
				if ((this._VC_Emdeon_Trace_No != value))
				{
					this.OnVC_Emdeon_Trace_NoChanging(value);
					this.SendPropertyChanging();
					this._VC_Emdeon_Trace_No = value;
					this.SendPropertyChanged("VC_Emdeon_Trace_No");
					this.OnVC_Emdeon_Trace_NoChanged();
				}
			}
		}

		/// <summary>
		/// VarChar columns are non-Unicode. The length here, 200, is the column's limit, and the
		/// setter does not check it.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Vc_Payer_Name", DbType="VarChar(200)")]
		public string Vc_Payer_Name
		{
			get
			{
				return this._Vc_Payer_Name;
			}
			set
			{
				if ((this._Vc_Payer_Name != value))
				{
					this.OnVc_Payer_NameChanging(value);
					this.SendPropertyChanging();
					this._Vc_Payer_Name = value;
					this.SendPropertyChanged("Vc_Payer_Name");
					this.OnVc_Payer_NameChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Vc_Patient_PlanId", DbType="VarChar(200)")]
		public string Vc_Patient_PlanId
		{
			get
			{
				return this._Vc_Patient_PlanId;
			}
			set
			{
				if ((this._Vc_Patient_PlanId != value))
				{
					this.OnVc_Patient_PlanIdChanging(value);
					this.SendPropertyChanging();
					this._Vc_Patient_PlanId = value;
					this.SendPropertyChanged("Vc_Patient_PlanId");
					this.OnVc_Patient_PlanIdChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Submitted_InsuranceType", DbType="VarChar(20)")]
		public string VC_Submitted_InsuranceType
		{
			get
			{
				return this._VC_Submitted_InsuranceType;
			}
			set
			{
				if ((this._VC_Submitted_InsuranceType != value))
				{
					this.OnVC_Submitted_InsuranceTypeChanging(value);
					this.SendPropertyChanging();
					this._VC_Submitted_InsuranceType = value;
					this.SendPropertyChanged("VC_Submitted_InsuranceType");
					this.OnVC_Submitted_InsuranceTypeChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PayerId", DbType="VarChar(20)")]
		public string VC_PayerId
		{
			get
			{
				return this._VC_PayerId;
			}
			set
			{
				if ((this._VC_PayerId != value))
				{
					this.OnVC_PayerIdChanging(value);
					this.SendPropertyChanging();
					this._VC_PayerId = value;
					this.SendPropertyChanged("VC_PayerId");
					this.OnVC_PayerIdChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_277CA_RPT53_Total_Accepted_Quantity", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_277CA_RPT53_Total_Accepted_Quantity
		{
			get
			{
				return this._N_277CA_RPT53_Total_Accepted_Quantity;
			}
			set
			{
				if ((this._N_277CA_RPT53_Total_Accepted_Quantity != value))
				{
					this.OnN_277CA_RPT53_Total_Accepted_QuantityChanging(value);
					this.SendPropertyChanging();
					this._N_277CA_RPT53_Total_Accepted_Quantity = value;
					this.SendPropertyChanged("N_277CA_RPT53_Total_Accepted_Quantity");
					this.OnN_277CA_RPT53_Total_Accepted_QuantityChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_277CA_RPT53_Total_Accepted_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_277CA_RPT53_Total_Accepted_Amount
		{
			get
			{
				return this._N_277CA_RPT53_Total_Accepted_Amount;
			}
			set
			{
				if ((this._N_277CA_RPT53_Total_Accepted_Amount != value))
				{
					this.OnN_277CA_RPT53_Total_Accepted_AmountChanging(value);
					this.SendPropertyChanging();
					this._N_277CA_RPT53_Total_Accepted_Amount = value;
					this.SendPropertyChanged("N_277CA_RPT53_Total_Accepted_Amount");
					this.OnN_277CA_RPT53_Total_Accepted_AmountChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Emdeon_Status_Category_Code", DbType="VarChar(5)")]
		public string VC_Emdeon_Status_Category_Code
		{
			get
			{
				return this._VC_Emdeon_Status_Category_Code;
			}
			set
			{
				if ((this._VC_Emdeon_Status_Category_Code != value))
				{
					this.OnVC_Emdeon_Status_Category_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Emdeon_Status_Category_Code = value;
					this.SendPropertyChanged("VC_Emdeon_Status_Category_Code");
					this.OnVC_Emdeon_Status_Category_CodeChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Payer_Status_Category_Code", DbType="VarChar(5)")]
		public string VC_Payer_Status_Category_Code
		{
			get
			{
				return this._VC_Payer_Status_Category_Code;
			}
			set
			{
				if ((this._VC_Payer_Status_Category_Code != value))
				{
					this.OnVC_Payer_Status_Category_CodeChanging(value);
					this.SendPropertyChanging();
					this._VC_Payer_Status_Category_Code = value;
					this.SendPropertyChanged("VC_Payer_Status_Category_Code");
					this.OnVC_Payer_Status_Category_CodeChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Payer_Trace_No", DbType="VarChar(50)")]
		public string VC_Payer_Trace_No
		{
			get
			{
				return this._VC_Payer_Trace_No;
			}
			set
			{
				if ((this._VC_Payer_Trace_No != value))
				{
					this.OnVC_Payer_Trace_NoChanging(value);
					this.SendPropertyChanging();
					this._VC_Payer_Trace_No = value;
					this.SendPropertyChanged("VC_Payer_Trace_No");
					this.OnVC_Payer_Trace_NoChanged();
				}
			}
		}

		/// <summary>
		/// Int maps to int?, the only integer-typed column in this class. The numeric columns above
		/// use decimal even where the scale is 0.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Status", DbType="Int")]
		public System.Nullable<int> N_Status
		{
			get
			{
				return this._N_Status;
			}
			set
			{
				if ((this._N_Status != value))
				{
					this.OnN_StatusChanging(value);
					this.SendPropertyChanging();
					this._N_Status = value;
					this.SendPropertyChanged("N_Status");
					this.OnN_StatusChanged();
				}
			}
		}

		/// <summary>
		/// Unlike DateOfService, this column is DateTime rather than SmallDateTime, so it keeps
		/// seconds and fractions of a second.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_TransactionRejectionDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> SDT_TransactionRejectionDate
		{
			get
			{
				return this._SDT_TransactionRejectionDate;
			}
			set
			{
				if ((this._SDT_TransactionRejectionDate != value))
				{
					this.OnSDT_TransactionRejectionDateChanging(value);
					this.SendPropertyChanging();
					this._SDT_TransactionRejectionDate = value;
					this.SendPropertyChanged("SDT_TransactionRejectionDate");
					this.OnSDT_TransactionRejectionDateChanged();
				}
			}
		}

		/// <summary>
		/// Raised before any column property's value changes, always with the shared empty-name
		/// arguments.
		/// </summary>
		public event PropertyChangingEventHandler PropertyChanging;

		/// <summary>
		/// Raised after a column property's value changes, carrying that property's name.
		/// </summary>
		public event PropertyChangedEventHandler PropertyChanged;

		/// <summary>
		/// Raises PropertyChanging only when a handler is subscribed. It is virtual, so a subclass
		/// can intercept every pre-change notification in one place.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}

		/// <summary>
		/// Allocates a fresh PropertyChangedEventArgs on each call because each one carries its own
		/// property name. Like the method above, it does nothing when there are no subscribers.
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
