#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_In_Client_ProviderInsurance")]
	public partial class tbl_In_Client_ProviderInsurance : INotifyPropertyChanging, INotifyPropertyChanged
	{

		/// <summary>
		/// One shared set of empty-name arguments is reused for every PropertyChanging event, so
		/// listeners learn only that some property is about to change.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);

		private decimal _N_Id;

		/// <summary>
		/// The three numeric columns after the key are nullable, so null is stored as SQL NULL,
		/// which is distinct from 0.
		/// </summary>
		private System.Nullable<decimal> _N_Client_Idf;

		private System.Nullable<decimal> _N_Provider_Idf;

		private System.Nullable<decimal> _N_Insurance_Id;

		private string _VC_Box33NPI;

		private string _VC_Box24NPI;

		private string _VC_Tax_ID;

		private string _VC_Billing_ProviderName;

		#region Extensibility Method Declarations
		partial void OnCreated();
		partial void OnN_IdChanging(decimal value);
		partial void OnN_IdChanged();
		partial void OnN_Client_IdfChanging(System.Nullable<decimal> value);
		partial void OnN_Client_IdfChanged();
		partial void OnN_Provider_IdfChanging(System.Nullable<decimal> value);
		partial void OnN_Provider_IdfChanged();
		partial void OnN_Insurance_IdChanging(System.Nullable<decimal> value);
		partial void OnN_Insurance_IdChanged();
		partial void OnVC_Box33NPIChanging(string value);
		partial void OnVC_Box33NPIChanged();
		partial void OnVC_Box24NPIChanging(string value);
		partial void OnVC_Box24NPIChanged();
		partial void OnVC_Tax_IDChanging(string value);
		partial void OnVC_Tax_IDChanged();
		partial void OnVC_Billing_ProviderNameChanging(string value);
		partial void OnVC_Billing_ProviderNameChanged();
		#endregion	

		/// <summary>
		/// Only runs OnCreated. N_Id stays 0 until the database assigns it.
		/// </summary>
		public tbl_In_Client_ProviderInsurance()
		{

			OnCreated();
		}

		/// <summary>
		/// IDENTITY with IsDbGenerated means LINQ to SQL leaves this column out of the INSERT.
		/// AutoSync.OnInsert makes it read the generated value back into the entity after the
		/// insert, so N_Id is 0 on a new entity until SubmitChanges completes. As the only primary
		/// key, it also identifies the row for updates and deletes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Id
		{
			get
			{
				return this._N_Id;
			}
			set
			{
				if ((this._N_Id != value))
				{
					this.OnN_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Id = value;
					this.SendPropertyChanged("N_Id");
					this.OnN_IdChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_Idf", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_Idf
		{
			get
			{
				return this._N_Client_Idf;
			}
			set
			{
				if ((this._N_Client_Idf != value))
				{
					this.OnN_Client_IdfChanging(value);
					this.SendPropertyChanging();
					this._N_Client_Idf = value;
					this.SendPropertyChanged("N_Client_Idf");
					this.OnN_Client_IdfChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Provider_Idf", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Provider_Idf
		{
			get
			{
				return this._N_Provider_Idf;
			}
			set
			{
				if ((this._N_Provider_Idf != value))
				{
					this.OnN_Provider_IdfChanging(value);
					this.SendPropertyChanging();
					this._N_Provider_Idf = value;
					this.SendPropertyChanged("N_Provider_Idf");
					this.OnN_Provider_IdfChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_Id", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Insurance_Id
		{
			get
			{
				return this._N_Insurance_Id;
			}
			set
			{
				if ((this._N_Insurance_Id != value))
				{
					this.OnN_Insurance_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Insurance_Id = value;
					this.SendPropertyChanged("N_Insurance_Id");
					this.OnN_Insurance_IdChanged();
				}
			}
		}

		/// <summary>
		/// NVarChar stores Unicode text of up to 100 characters, while VC_Tax_ID below is VarChar
		/// and non-Unicode. The setter checks neither limit.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Box33NPI", DbType="NVarChar(100)")]
		public string VC_Box33NPI
		{
			get
			{
				return this._VC_Box33NPI;
			}
			set
			{
				// String != compares contents, so reassigning equal text raises nothing. Null and
				// an empty string count as different values.
				if ((this._VC_Box33NPI != value))
				{
					this.OnVC_Box33NPIChanging(value);
					this.SendPropertyChanging();
					this._VC_Box33NPI = value;
					this.SendPropertyChanged("VC_Box33NPI");
					this.OnVC_Box33NPIChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Box24NPI", DbType="NVarChar(100)")]
		public string VC_Box24NPI
		{
			get
			{
				return this._VC_Box24NPI;
			}
			set
			{
				if ((this._VC_Box24NPI != value))
				{
					this.OnVC_Box24NPIChanging(value);
					this.SendPropertyChanging();
					this._VC_Box24NPI = value;
					this.SendPropertyChanged("VC_Box24NPI");
					this.OnVC_Box24NPIChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Tax_ID", DbType="VarChar(100)")]
		public string VC_Tax_ID
		{
			get
			{
				return this._VC_Tax_ID;
			}
			set
			{
				if ((this._VC_Tax_ID != value))
				{
					this.OnVC_Tax_IDChanging(value);
					this.SendPropertyChanging();
					this._VC_Tax_ID = value;
					this.SendPropertyChanged("VC_Tax_ID");
					this.OnVC_Tax_IDChanged();
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Billing_ProviderName", DbType="VarChar(1000)")]
		public string VC_Billing_ProviderName
		{
			get
			{
				return this._VC_Billing_ProviderName;
			}
			set
			{
				if ((this._VC_Billing_ProviderName != value))
				{
					this.OnVC_Billing_ProviderNameChanging(value);
					this.SendPropertyChanging();
					this._VC_Billing_ProviderName = value;
					this.SendPropertyChanged("VC_Billing_ProviderName");
					this.OnVC_Billing_ProviderNameChanged();
				}
			}
		}

		public event PropertyChangingEventHandler PropertyChanging;

		public event PropertyChangedEventHandler PropertyChanged;

		/// <summary>
		/// Fires PropertyChanging only if a handler is subscribed. It is virtual, so a subclass can
		/// intercept all pre-change notifications in one place.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}

		/// <summary>
		/// Builds new arguments on each call to carry the property name passed by each setter. That
		/// name must match the property's own name.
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
