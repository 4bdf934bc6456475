/*
 * Maps rows of dbo.tbl_VisitBillingModifiers to objects for LINQ to SQL, with a required modifier
 * string, a required VisitBillingCodeID and a database-generated primary key. Setters change state
 * only when the new value differs. They then call the partial Changing hook, raise
 * PropertyChanging, store the value, raise PropertyChanged with the property name and call the
 * partial Changed hook, in that order.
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
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_VisitBillingModifiers")]
	public partial class tbl_VisitBillingModifier : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One static instance with an empty name is passed to every PropertyChanging handler, so
		/// handlers must not rely on its PropertyName.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private string _CPTModifierID;
		
		private decimal _VisitBillingModifierID;
		
		private decimal _VisitBillingCodeID;

        public tbl_VisitBillingModifier()
		{
            OnCreated();
		}
		
		/// <summary>
		/// CanBeNull=false marks the column as NOT NULL for LINQ to SQL, but the setter still
		/// stores null without complaint.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CPTModifierID", DbType="NVarChar(20) NOT NULL", CanBeNull=false)]
		public string CPTModifierID
		{
			get
			{
				return this._CPTModifierID;
			}
			set
			{
				if ((this._CPTModifierID != value))
				{
					this.OnCPTModifierIDChanging(value);
					this.SendPropertyChanging();
					this._CPTModifierID = value;
					this.SendPropertyChanged("CPTModifierID");
					this.OnCPTModifierIDChanged();
				}
			}
		}
		
		/// <summary>
		/// This is an identity key. AutoSync.OnInsert refreshes it from the database after an
		/// insert, so a new object holds 0 until then.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VisitBillingModifierID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal VisitBillingModifierID
		{
			get
			{
				return this._VisitBillingModifierID;
			}
			set
			{
				if ((this._VisitBillingModifierID != value))
				{
					this.OnVisitBillingModifierIDChanging(value);
					this.SendPropertyChanging();
					this._VisitBillingModifierID = value;
					this.SendPropertyChanged("VisitBillingModifierID");
					this.OnVisitBillingModifierIDChanged();
				}
			}
		}
		
		/// <summary>
		/// This is a plain required column that the caller supplies, and the setter accepts any
		/// decimal, 0 included.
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

        public event PropertyChangingEventHandler PropertyChanging;

        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>
        /// Called before each store, so PropertyChanging handlers still see the old value in the
        /// field.
        /// </summary>
        protected virtual void SendPropertyChanging()
        {
            if ((this.PropertyChanging != null))
            {
                this.PropertyChanging(this, emptyChangingEventArgs);
            }
        }

        /// <summary>
        /// Called after each store with the property name, for example "CPTModifierID", wrapped in
        /// a new args object.
        /// </summary>
        protected virtual void SendPropertyChanged(string propertyName)
        {
            if ((this.PropertyChanged != null))
            {
                this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
            }
        }
        partial void OnCreated();
        partial void OnCPTModifierIDChanging(string value);
        partial void OnCPTModifierIDChanged();
        partial void OnVisitBillingModifierIDChanging(decimal value);
        partial void OnVisitBillingModifierIDChanged();
        partial void OnVisitBillingCodeIDChanging(decimal value);
        partial void OnVisitBillingCodeIDChanged();
	}
}
