/*
 * Maps one row of dbo.tbl_Patient_Employer_Details for LINQ to SQL: a patient's employer name,
 * address, up to three phone numbers with types, employment status and retirement date. Each
 * column setter ignores an equal value; otherwise it raises PropertyChanging before storing and
 * PropertyChanged after, which lets a DataContext track edits from notifications instead of from
 * copies. The row links to its tbl_Patient through N_Patient_IDF. The tbl_Patient property keeps
 * that key, this object and the patient's tbl_Patient_Employer_Details collection in step. Once a
 * patient is loaded or assigned, the patient must be changed through that property rather than
 * through the key.
 */
using System;
using System.ComponentModel;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Collections.Generic;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Employer_Details")]
	public class tbl_Patient_Employer_Detail : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One shared argument with an empty property name is reused for every PropertyChanging
		/// event, so listeners learn only that some property of this row is about to change, not
		/// which one.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_EMP_ID;
		
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private string _VC_Org_Name;
		
		private string _VC_Address_1;
		
		private string _VC_Address_2;
		
		private string _VC_Country;
		
		private string _VC_PO_Box;
		
		private string _VC_Zip_Code;
		
		private string _VC_State;
		
		private string _VC_City;
		
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Emp_Status;
		
		private System.Nullable<System.DateTime> _SDT_Retirement_Date;
		
		/// <summary>
		/// Holds the loaded or assigned patient for the association; its HasLoadedOrAssignedValue
		/// flag decides whether N_Patient_IDF may still be set directly.
		/// </summary>
		private EntityRef<tbl_Patient> _tbl_Patient;
		
		public tbl_Patient_Employer_Detail()
		{
			// A default EntityRef holds no entity and reports nothing loaded or assigned, so
			// N_Patient_IDF can be set freely until a patient is read or attached.
			this._tbl_Patient = default(EntityRef<tbl_Patient>);
		}
		
		/// <summary>
		/// Primary key filled by an identity column: it is left out of the INSERT and, with
		/// AutoSync.OnInsert, read back once the insert succeeds, so a new row reads 0 until
		/// SubmitChanges completes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_EMP_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_EMP_ID
		{
			get
			{
				return this._N_EMP_ID;
			}
			set
			{
				if ((this._N_EMP_ID != value))
				{
					// Raised before the field changes so a tracking DataContext can record the row
					// as modified while the old value is still in place.
					this.SendPropertyChanging();
					this._N_EMP_ID = value;
					this.SendPropertyChanged("N_EMP_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Patient_IDF
		{
			get
			{
				return this._N_Patient_IDF;
			}
			set
			{
				if ((this._N_Patient_IDF != value))
				{
					// Once the association holds a loaded or assigned patient, changing the raw
					// key would disagree with that object, so the change is refused; assign
					// tbl_Patient instead. Setting the same value never reaches this check.
					if (this._tbl_Patient.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.SendPropertyChanging();
					this._N_Patient_IDF = value;
					this.SendPropertyChanged("N_Patient_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Org_Name", DbType="VarChar(200)")]
		public string VC_Org_Name
		{
			get
			{
				return this._VC_Org_Name;
			}
			set
			{
				if ((this._VC_Org_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Org_Name = value;
					this.SendPropertyChanged("VC_Org_Name");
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
					this.SendPropertyChanging();
					this._VC_Address_1 = value;
					this.SendPropertyChanged("VC_Address_1");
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
					this.SendPropertyChanging();
					this._VC_Address_2 = value;
					this.SendPropertyChanged("VC_Address_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Country", DbType="VarChar(30)")]
		public string VC_Country
		{
			get
			{
				return this._VC_Country;
			}
			set
			{
				if ((this._VC_Country != value))
				{
					this.SendPropertyChanging();
					this._VC_Country = value;
					this.SendPropertyChanged("VC_Country");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PO_Box", DbType="VarChar(10)")]
		public string VC_PO_Box
		{
			get
			{
				return this._VC_PO_Box;
			}
			set
			{
				if ((this._VC_PO_Box != value))
				{
					this.SendPropertyChanging();
					this._VC_PO_Box = value;
					this.SendPropertyChanged("VC_PO_Box");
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
					this.SendPropertyChanging();
					this._VC_Zip_Code = value;
					this.SendPropertyChanged("VC_Zip_Code");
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
					this.SendPropertyChanging();
					this._VC_State = value;
					this.SendPropertyChanged("VC_State");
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
					this.SendPropertyChanging();
					this._VC_City = value;
					this.SendPropertyChanged("VC_City");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone1", DbType="VarChar(20)")]
		public string VC_Phone1
		{
			get
			{
				return this._VC_Phone1;
			}
			set
			{
				if ((this._VC_Phone1 != value))
				{
					this.SendPropertyChanging();
					this._VC_Phone1 = value;
					this.SendPropertyChanged("VC_Phone1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type1", DbType="VarChar(15)")]
		public string VC_Phone_Type1
		{
			get
			{
				return this._VC_Phone_Type1;
			}
			set
			{
				if ((this._VC_Phone_Type1 != value))
				{
					this.SendPropertyChanging();
					this._VC_Phone_Type1 = value;
					this.SendPropertyChanged("VC_Phone_Type1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone2", DbType="VarChar(20)")]
		public string VC_Phone2
		{
			get
			{
				return this._VC_Phone2;
			}
			set
			{
				if ((this._VC_Phone2 != value))
				{
					this.SendPropertyChanging();
					this._VC_Phone2 = value;
					this.SendPropertyChanged("VC_Phone2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type2", DbType="VarChar(15)")]
		public string VC_Phone_Type2
		{
			get
			{
				return this._VC_Phone_Type2;
			}
			set
			{
				if ((this._VC_Phone_Type2 != value))
				{
					this.SendPropertyChanging();
					this._VC_Phone_Type2 = value;
					this.SendPropertyChanged("VC_Phone_Type2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone3", DbType="VarChar(20)")]
		public string VC_Phone3
		{
			get
			{
				return this._VC_Phone3;
			}
			set
			{
				if ((this._VC_Phone3 != value))
				{
					this.SendPropertyChanging();
					this._VC_Phone3 = value;
					this.SendPropertyChanged("VC_Phone3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Phone_Type3", DbType="VarChar(15)")]
		public string VC_Phone_Type3
		{
			get
			{
				return this._VC_Phone_Type3;
			}
			set
			{
				if ((this._VC_Phone_Type3 != value))
				{
					this.SendPropertyChanging();
					this._VC_Phone_Type3 = value;
					this.SendPropertyChanged("VC_Phone_Type3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Emp_Status", DbType="VarChar(50)")]
		public string VC_Emp_Status
		{
			get
			{
				return this._VC_Emp_Status;
			}
			set
			{
				if ((this._VC_Emp_Status != value))
				{
					this.SendPropertyChanging();
					this._VC_Emp_Status = value;
					this.SendPropertyChanged("VC_Emp_Status");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Retirement_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Retirement_Date
		{
			get
			{
				return this._SDT_Retirement_Date;
			}
			set
			{
				if ((this._SDT_Retirement_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Retirement_Date = value;
					this.SendPropertyChanged("SDT_Retirement_Date");
				}
			}
		}
		
		/// <summary>
		/// Links N_Patient_IDF on this row to N_Patient_ID on tbl_Patient; IsForeignKey marks this
		/// side as the child that holds the key.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Employer_Detail", Storage="_tbl_Patient", ThisKey="N_Patient_IDF", OtherKey="N_Patient_ID", IsForeignKey=true)]
		public tbl_Patient tbl_Patient
		{
			get
			{
				return this._tbl_Patient.Entity;
			}
			set
			{
				tbl_Patient previousValue = this._tbl_Patient.Entity;
				// Runs for a different patient, and also on the first assignment even when the
				// value equals the current one (for example null on a never-loaded reference), so
				// that this assignment marks the reference as set.
				if (((previousValue != value) 
							|| (this._tbl_Patient.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					// Detaches from the old patient: the reference is cleared before the old
					// patient's collection drops this row, so afterwards neither side still points
					// at the other.
					if ((previousValue != null))
					{
						this._tbl_Patient.Entity = null;
						previousValue.tbl_Patient_Employer_Details.Remove(this);
					}
					this._tbl_Patient.Entity = value;
					// The key is written to the field directly, bypassing the N_Patient_IDF
					// setter, which would now throw. For example, a patient with N_Patient_ID 42
					// sets it to 42, and null clears it to null. No separate change event is
					// raised for the key.
					if ((value != null))
					{
						value.tbl_Patient_Employer_Details.Add(this);
						this._N_Patient_IDF = value.N_Patient_ID;
					}
					else
					{
						this._N_Patient_IDF = default(Nullable<decimal>);
					}
					this.SendPropertyChanged("tbl_Patient");
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Virtual so a derived class can change how changes are announced; it does nothing when no
		/// listener is attached.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Unlike the changing event, this one names the property, allocating new arguments for
		/// each call.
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
