/*
 * Maps rows of dbo.tbl_VisitBillingDiagnoses to objects for LINQ to SQL. CPTCodeDiagnosisID is the
 * database-generated primary key. VisitBillingCodeID is a required decimal column sharing its name
 * and type with tbl_VisitBillingCode's key, though no association between the two is mapped here.
 * On a real change, every setter runs the same five steps: partial Changing hook,
 * PropertyChanging, store, PropertyChanged with the property name, and partial Changed hook. Equal
 * values skip all five, so handlers never see a set that changes nothing.
 */
using System;
using System.Data;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Data.Common;
using System.Linq.Expressions;
using System.ComponentModel;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_VisitBillingDiagnoses")]
	public partial class tbl_VisitBillingDiagnose : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// This is shared by every instance, and its empty property name means PropertyChanging
		/// never says which property is about to change.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private string _ICD9Code;
		
		private string _OtherDiagnosis;
		
		private decimal _VisitBillingCodeID;
		
		private decimal _CPTCodeDiagnosisID;
		
		private System.Nullable<decimal> _PatientDiagnosisID;
		
		private string _ICD9Description;

        public tbl_VisitBillingDiagnose()
		{
            OnCreated();
		}
		
		/// <summary>
		/// The column allows null and up to 20 characters; the setter checks neither length nor
		/// format.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ICD9Code", DbType="NVarChar(20)")]
		public string ICD9Code
		{
			get
			{
				return this._ICD9Code;
			}
			set
			{
				if ((this._ICD9Code != value))
				{
					// The hook runs first, while the field and any listener still hold the old
					// value; the new value is known only as the argument.
					this.OnICD9CodeChanging(value);
					this.SendPropertyChanging();
					this._ICD9Code = value;
					this.SendPropertyChanged("ICD9Code");
					this.OnICD9CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_OtherDiagnosis", DbType="NVarChar(200)")]
		public string OtherDiagnosis
		{
			get
			{
				return this._OtherDiagnosis;
			}
			set
			{
				if ((this._OtherDiagnosis != value))
				{
					this.OnOtherDiagnosisChanging(value);
					this.SendPropertyChanging();
					this._OtherDiagnosis = value;
					this.SendPropertyChanged("OtherDiagnosis");
					this.OnOtherDiagnosisChanged();
				}
			}
		}
		
		/// <summary>
		/// This column is not database generated, so the caller must set it before the row is
		/// inserted. Otherwise the default of 0 is sent.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VisitBillingCodeID", DbType="Decimal(18,0) NOT NULL")]
		public decimal VisitBillingCodeID
		{
			get
			{
				return this._VisitBillingCodeID;
			}
			set
			{
				if ((this._VisitBillingCodeID != value))
				{
					this.OnVisitBillingCodeIDChanging(value);
					this.SendPropertyChanging();
					this._VisitBillingCodeID = value;
					this.SendPropertyChanged("VisitBillingCodeID");
					this.OnVisitBillingCodeIDChanged();
				}
			}
		}
		
		/// <summary>
		/// AutoSync.OnInsert copies the identity back after an insert. Until then every new
		/// instance reports 0, and two unsaved rows share that key value.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPTCodeDiagnosisID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal CPTCodeDiagnosisID
		{
			get
			{
				return this._CPTCodeDiagnosisID;
			}
			set
			{
				if ((this._CPTCodeDiagnosisID != value))
				{
					this.OnCPTCodeDiagnosisIDChanging(value);
					this.SendPropertyChanging();
					this._CPTCodeDiagnosisID = value;
					this.SendPropertyChanged("CPTCodeDiagnosisID");
					this.OnCPTCodeDiagnosisIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientDiagnosisID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PatientDiagnosisID
		{
			get
			{
				return this._PatientDiagnosisID;
			}
			set
			{
				// This is a lifted comparison: replacing null with 0 is a change and runs every
				// step, while 0 with 0.00 is not, since decimal equality ignores scale.
				if ((this._PatientDiagnosisID != value))
				{
					this.OnPatientDiagnosisIDChanging(value);
					this.SendPropertyChanging();
					this._PatientDiagnosisID = value;
					this.SendPropertyChanged("PatientDiagnosisID");
					this.OnPatientDiagnosisIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ICD9Description", DbType="NVarChar(200)")]
		public string ICD9Description
		{
			get
			{
				return this._ICD9Description;
			}
			set
			{
				if ((this._ICD9Description != value))
				{
					this.OnICD9DescriptionChanging(value);
					this.SendPropertyChanging();
					this._ICD9Description = value;
					this.SendPropertyChanged("ICD9Description");
					this.OnICD9DescriptionChanged();
				}
			}
		}

        public event PropertyChangingEventHandler PropertyChanging;
        public event PropertyChangedEventHandler PropertyChanged;
        protected virtual void SendPropertyChanging()
        {
            if ((this.PropertyChanging != null))
            {
                this.PropertyChanging(this, emptyChangingEventArgs);
            }
        }

        protected virtual void SendPropertyChanged(String propertyName)
        {
            // The args object is created only when a handler is attached, so without listeners
            // nothing is allocated.
            if ((this.PropertyChanged != null))
            {
                this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
            }
        }
        /// <summary>
        /// Each hook is optional. Without a body elsewhere in the partial class, its calls are
        /// dropped and the setter only notifies and stores.
        /// </summary>
        partial void OnCreated();
        partial void OnICD9CodeChanging(string value);
        partial void OnICD9CodeChanged();
        partial void OnOtherDiagnosisChanging(string value);
        partial void OnOtherDiagnosisChanged();
        partial void OnVisitBillingCodeIDChanging(decimal value);
        partial void OnVisitBillingCodeIDChanged();
        partial void OnCPTCodeDiagnosisIDChanging(decimal value);
        partial void OnCPTCodeDiagnosisIDChanged();
        partial void OnPatientDiagnosisIDChanging(System.Nullable<decimal> value);
        partial void OnPatientDiagnosisIDChanged();
        partial void OnICD9DescriptionChanging(string value);
        partial void OnICD9DescriptionChanged();
	}
}
