/*
 * Maps one row of the database table dbo.tbl_Patient_Other_Provider_Info to an object that LINQ to
 * SQL can track. Each column property raises PropertyChanging before it writes its field and
 * PropertyChanged after, but only when the value really differs. The row's parent patient can be
 * set in two ways: through the raw key N_Patient_IDF, or through the tbl_Patient reference. The
 * reference setter keeps the key, the old parent's child collection and the new parent's child
 * collection in step.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Collections.Generic;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	/// <summary>
	/// Entity class for one other-provider record of a patient. It implements both
	/// change-notification interfaces so that a DataContext or a UI binding can observe edits.
	/// </summary>
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Other_Provider_Info")]
	public class tbl_Patient_Other_Provider_Info : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One shared instance with an empty property name, so PropertyChanging never says which
		/// property is about to change; listeners only learn that some change is coming.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		/// <summary>
		/// Identity key. It stays 0 on a new object until the database assigns a value on insert.
		/// </summary>
		private decimal _N_PRO_ID;
		
		/// <summary>
		/// Nullable foreign key to the patient. Null means the row has no patient.
		/// </summary>
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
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
		
		private string _VC_Service_Type;
		
		private string _VC_Speciality_Type;
		
		private string _VC_Relationship;
		
		/// <summary>
		/// Holds the parent patient, whether loaded from the database or assigned in code; the
		/// tbl_Patient property reads and writes through it.
		/// </summary>
		private EntityRef<tbl_Patient> _tbl_Patient;
		
		public tbl_Patient_Other_Provider_Info()
		{
			// Starts with no loaded or assigned value, so N_Patient_IDF can be set freely until
			// the reference is used.
			this._tbl_Patient = default(EntityRef<tbl_Patient>);
		}
		
		/// <summary>
		/// IsDbGenerated with AutoSync.OnInsert means the database produces this value and LINQ to
		/// SQL copies it back into _N_PRO_ID after the insert.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PRO_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_PRO_ID
		{
			get
			{
				return this._N_PRO_ID;
			}
			set
			{
				// Setting the same value again raises no events, so an unchanged assignment is not
				// recorded as an edit.
				if ((this._N_PRO_ID != value))
				{
					// Changing is raised before the field is overwritten, so a tracker can still
					// read the old value; moving it after the assignment would lose that snapshot.
					this.SendPropertyChanging();
					this._N_PRO_ID = value;
					this.SendPropertyChanged("N_PRO_ID");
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
				// Lifted nullable comparison: changing null to 5 counts as a change, while null to
				// null does not and raises nothing.
				if ((this._N_Patient_IDF != value))
				{
					// Once the patient reference has been loaded or assigned, the raw key can no
					// longer be changed here and this throws. To move the row to another patient,
					// set tbl_Patient instead, which rewrites the key itself.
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
		
		/// <summary>
		/// The VarChar length in DbType is not checked by this setter or any other in the class;
		/// string != compares text, so the same text under a different instance raises no events.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(50)")]
		public string VC_First_Name
		{
			get
			{
				return this._VC_First_Name;
			}
			set
			{
				if ((this._VC_First_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_First_Name = value;
					this.SendPropertyChanged("VC_First_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(50)")]
		public string VC_Last_Name
		{
			get
			{
				return this._VC_Last_Name;
			}
			set
			{
				if ((this._VC_Last_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Last_Name = value;
					this.SendPropertyChanged("VC_Last_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Middle_Name", DbType="VarChar(10)")]
		public string VC_Middle_Name
		{
			get
			{
				return this._VC_Middle_Name;
			}
			set
			{
				if ((this._VC_Middle_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Middle_Name = value;
					this.SendPropertyChanged("VC_Middle_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Suffix_Name", DbType="VarChar(50)")]
		public string VC_Suffix_Name
		{
			get
			{
				return this._VC_Suffix_Name;
			}
			set
			{
				if ((this._VC_Suffix_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Suffix_Name = value;
					this.SendPropertyChanged("VC_Suffix_Name");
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
		
		/// <summary>
		/// Same pattern as the other text columns, with a wider VarChar(1000) limit.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Service_Type", DbType="VarChar(1000)")]
		public string VC_Service_Type
		{
			get
			{
				return this._VC_Service_Type;
			}
			set
			{
				if ((this._VC_Service_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Service_Type = value;
					this.SendPropertyChanged("VC_Service_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Speciality_Type", DbType="VarChar(1000)")]
		public string VC_Speciality_Type
		{
			get
			{
				return this._VC_Speciality_Type;
			}
			set
			{
				if ((this._VC_Speciality_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Speciality_Type = value;
					this.SendPropertyChanged("VC_Speciality_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Relationship", DbType="VarChar(100)")]
		public string VC_Relationship
		{
			get
			{
				return this._VC_Relationship;
			}
			set
			{
				if ((this._VC_Relationship != value))
				{
					this.SendPropertyChanging();
					this._VC_Relationship = value;
					this.SendPropertyChanged("VC_Relationship");
				}
			}
		}
		
		/// <summary>
		/// Links N_Patient_IDF on this row to N_Patient_ID on tbl_Patient. This side holds the
		/// foreign key.
		/// </summary>
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Other_Provider_Info", Storage="_tbl_Patient", ThisKey="N_Patient_IDF", OtherKey="N_Patient_ID", IsForeignKey=true)]
		public tbl_Patient tbl_Patient
		{
			get
			{
				return this._tbl_Patient.Entity;
			}
			set
			{
				tbl_Patient previousValue = this._tbl_Patient.Entity;
				// The second test lets the first assignment run even when the value matches, for
				// example null on a new object. That marks the reference as assigned and sets the
				// key to null.
				if (((previousValue != value) 
							|| (this._tbl_Patient.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						// The reference is cleared before the old parent's collection is changed,
						// so the row is already detached while that removal runs.
						this._tbl_Patient.Entity = null;
						previousValue.tbl_Patient_Other_Provider_Infos.Remove(this);
					}
					this._tbl_Patient.Entity = value;
					if ((value != null))
					{
						// Adds this row to the new parent's child collection so that both sides of
						// the link agree.
						value.tbl_Patient_Other_Provider_Infos.Add(this);
						// Writes the field directly instead of through N_Patient_IDF. That setter
						// would throw here, because the reference now has an assigned value. With
						// a parent whose N_Patient_ID is 42, the key becomes 42.
						this._N_Patient_IDF = value.N_Patient_ID;
					}
					else
					{
						// Clearing the parent also clears the key, leaving the row with no
						// patient.
						this._N_Patient_IDF = default(Nullable<decimal>);
					}
					// Only "tbl_Patient" is reported, even though N_Patient_IDF changed as well,
					// so listeners watching the key by name are not told.
					this.SendPropertyChanged("tbl_Patient");
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Invoked by every setter before a real change; does nothing when no handler is attached.
		/// </summary>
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
				// Unlike the changing event, this allocates fresh arguments each time so that the
				// property name can be passed to listeners.
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
#pragma warning restore 1591
