/*
 * Maps rows of dbo.tbl_VisitBillingCodes to objects for LINQ to SQL and reports each property
 * change through the two standard notification interfaces. On a real change, each setter calls the
 * partial Changing hook, raises PropertyChanging, stores the value, raises PropertyChanged with
 * the property's name, then calls the partial Changed hook. Setting an equal value does none of
 * these. VisitBillingCodeID is the primary key and is filled by the database; the caller sets the
 * other columns.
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
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_VisitBillingCodes")]
	public partial class tbl_VisitBillingCode : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One shared args object with an empty property name serves every PropertyChanging event
		/// of every instance. Listeners learn that something is about to change, but not which
		/// property.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private string _CPTCode;
		
		private decimal _PatientVisitID;
		
		private decimal _VisitBillingCodeID;
		
		private string _CPTCodeDesc;
		
		private System.Nullable<int> _CPTCodeUnit;

        public tbl_VisitBillingCode()
		{
            this.OnCreated();
		}
		
		/// <summary>
		/// CanBeNull=false tells LINQ to SQL the column holds no null, yet this setter still
		/// accepts null into the object.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPTCode", DbType="NVarChar(50) NOT NULL", CanBeNull=false)]
		public string CPTCode
		{
			get
			{
				return this._CPTCode;
			}
			set
			{
				if ((this._CPTCode != value))
				{
					this.OnCPTCodeChanging(value);
					// This is raised before the store, so a listener, such as a tracking
					// DataContext, can still read the old value.
					this.SendPropertyChanging();
					this._CPTCode = value;
					this.SendPropertyChanged("CPTCode");
					this.OnCPTCodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientVisitID", DbType="Decimal(18,0) NOT NULL")]
		public decimal PatientVisitID
		{
			get
			{
				return this._PatientVisitID;
			}
			set
			{
				if ((this._PatientVisitID != value))
				{
					this.OnPatientVisitIDChanging(value);
					this.SendPropertyChanging();
					this._PatientVisitID = value;
					this.SendPropertyChanged("PatientVisitID");
					this.OnPatientVisitIDChanged();
				}
			}
		}
		
		/// <summary>
		/// AutoSync.OnInsert makes LINQ to SQL copy the identity the database assigns into this
		/// property after an insert. Before that it stays at the decimal default of 0.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VisitBillingCodeID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPTCodeDesc", DbType="NVarChar(200)")]
		public string CPTCodeDesc
		{
			get
			{
				return this._CPTCodeDesc;
			}
			set
			{
				if ((this._CPTCodeDesc != value))
				{
					this.OnCPTCodeDescChanging(value);
					this.SendPropertyChanging();
					this._CPTCodeDesc = value;
					this.SendPropertyChanged("CPTCodeDesc");
					this.OnCPTCodeDescChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPTCodeUnit", DbType="Int")]
		public System.Nullable<int> CPTCodeUnit
		{
			get
			{
				return this._CPTCodeUnit;
			}
			set
			{
				// This is a nullable int comparison: null to 0 counts as a change, while 3 to 3
				// does not.
				if ((this._CPTCodeUnit != value))
				{
					this.OnCPTCodeUnitChanging(value);
					this.SendPropertyChanging();
					this._CPTCodeUnit = value;
					this.SendPropertyChanged("CPTCodeUnit");
					this.OnCPTCodeUnitChanged();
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
            if ((this.PropertyChanged != null))
            {
                // Unlike the changing event, each changed event gets a new args object carrying
                // the property name the setter passed.
                this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
            }
        }
        partial void OnCreated();
        partial void OnCPTCodeChanging(string value);
        partial void OnCPTCodeChanged();
        partial void OnPatientVisitIDChanging(decimal value);
        partial void OnPatientVisitIDChanged();
        partial void OnVisitBillingCodeIDChanging(decimal value);
        partial void OnVisitBillingCodeIDChanged();
        partial void OnCPTCodeDescChanging(string value);
        partial void OnCPTCodeDescChanged();
        partial void OnCPTCodeUnitChanging(System.Nullable<int> value);
        partial void OnCPTCodeUnitChanged();
	}
}
