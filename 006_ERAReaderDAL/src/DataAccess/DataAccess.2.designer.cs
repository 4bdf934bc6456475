#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Collections.Generic;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Statement")]
	public class tbl_Patient_Statement : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Patient_Statement;
		
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private string _VC_Patient_log_Num;
		
		private string _VC_Patient_Insurance_Name;
		
		private System.Nullable<System.DateTime> _SDT_Date_Of_Service;
		
		private System.Nullable<decimal> _N_Reason_IDF;
		
		private System.Nullable<decimal> _N_Amount_Original;
		
		private System.Nullable<decimal> _N_Amount_Additional;
		
		private System.Nullable<decimal> _N_Amount_Received;
		
		private System.Nullable<decimal> _N_Amount_Adjusted;
		
		private System.Nullable<decimal> _N_Amount_Outstanding;
		
		private System.Nullable<System.DateTime> _SDT_Statement_Date;
		
		private System.Nullable<System.DateTime> _SDT_Mail_Date_1;
		
		private System.Nullable<System.DateTime> _SDT_Mail_Date_2;
		
		private System.Nullable<System.DateTime> _SDT_Mail_Date_3;
		
		private System.Nullable<bool> _B_Is_Deleted;
		
		public tbl_Patient_Statement()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Patient_Statement", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Patient_Statement
		{
			get
			{
				return this._N_Patient_Statement;
			}
			set
			{
				if ((this._N_Patient_Statement != value))
				{
					this.SendPropertyChanging();
					this._N_Patient_Statement = value;
					this.SendPropertyChanged("N_Patient_Statement");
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
					this.SendPropertyChanging();
					this._N_Patient_IDF = value;
					this.SendPropertyChanged("N_Patient_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_log_Num", DbType="VarChar(50)")]
		public string VC_Patient_log_Num
		{
			get
			{
				return this._VC_Patient_log_Num;
			}
			set
			{
				if ((this._VC_Patient_log_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_log_Num = value;
					this.SendPropertyChanged("VC_Patient_log_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Patient_Insurance_Name", DbType="VarChar(50)")]
		public string VC_Patient_Insurance_Name
		{
			get
			{
				return this._VC_Patient_Insurance_Name;
			}
			set
			{
				if ((this._VC_Patient_Insurance_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Patient_Insurance_Name = value;
					this.SendPropertyChanged("VC_Patient_Insurance_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Date_Of_Service", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Date_Of_Service
		{
			get
			{
				return this._SDT_Date_Of_Service;
			}
			set
			{
				if ((this._SDT_Date_Of_Service != value))
				{
					this.SendPropertyChanging();
					this._SDT_Date_Of_Service = value;
					this.SendPropertyChanged("SDT_Date_Of_Service");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Reason_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Reason_IDF
		{
			get
			{
				return this._N_Reason_IDF;
			}
			set
			{
				if ((this._N_Reason_IDF != value))
				{
					this.SendPropertyChanging();
					this._N_Reason_IDF = value;
					this.SendPropertyChanged("N_Reason_IDF");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amount_Original", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Amount_Original
		{
			get
			{
				return this._N_Amount_Original;
			}
			set
			{
				if ((this._N_Amount_Original != value))
				{
					this.SendPropertyChanging();
					this._N_Amount_Original = value;
					this.SendPropertyChanged("N_Amount_Original");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amount_Additional", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Amount_Additional
		{
			get
			{
				return this._N_Amount_Additional;
			}
			set
			{
				if ((this._N_Amount_Additional != value))
				{
					this.SendPropertyChanging();
					this._N_Amount_Additional = value;
					this.SendPropertyChanged("N_Amount_Additional");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amount_Received", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Amount_Received
		{
			get
			{
				return this._N_Amount_Received;
			}
			set
			{
				if ((this._N_Amount_Received != value))
				{
					this.SendPropertyChanging();
					this._N_Amount_Received = value;
					this.SendPropertyChanged("N_Amount_Received");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amount_Adjusted", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Amount_Adjusted
		{
			get
			{
				return this._N_Amount_Adjusted;
			}
			set
			{
				if ((this._N_Amount_Adjusted != value))
				{
					this.SendPropertyChanging();
					this._N_Amount_Adjusted = value;
					this.SendPropertyChanged("N_Amount_Adjusted");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Amount_Outstanding", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Amount_Outstanding
		{
			get
			{
				return this._N_Amount_Outstanding;
			}
			set
			{
				if ((this._N_Amount_Outstanding != value))
				{
					this.SendPropertyChanging();
					this._N_Amount_Outstanding = value;
					this.SendPropertyChanged("N_Amount_Outstanding");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Statement_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Statement_Date
		{
			get
			{
				return this._SDT_Statement_Date;
			}
			set
			{
				if ((this._SDT_Statement_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Statement_Date = value;
					this.SendPropertyChanged("SDT_Statement_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Mail_Date_1", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Mail_Date_1
		{
			get
			{
				return this._SDT_Mail_Date_1;
			}
			set
			{
				if ((this._SDT_Mail_Date_1 != value))
				{
					this.SendPropertyChanging();
					this._SDT_Mail_Date_1 = value;
					this.SendPropertyChanged("SDT_Mail_Date_1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Mail_Date_2", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Mail_Date_2
		{
			get
			{
				return this._SDT_Mail_Date_2;
			}
			set
			{
				if ((this._SDT_Mail_Date_2 != value))
				{
					this.SendPropertyChanging();
					this._SDT_Mail_Date_2 = value;
					this.SendPropertyChanged("SDT_Mail_Date_2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Mail_Date_3", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Mail_Date_3
		{
			get
			{
				return this._SDT_Mail_Date_3;
			}
			set
			{
				if ((this._SDT_Mail_Date_3 != value))
				{
					this.SendPropertyChanging();
					this._SDT_Mail_Date_3 = value;
					this.SendPropertyChanged("SDT_Mail_Date_3");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_Deleted", DbType="Bit")]
		public System.Nullable<bool> B_Is_Deleted
		{
			get
			{
				return this._B_Is_Deleted;
			}
			set
			{
				if ((this._B_Is_Deleted != value))
				{
					this.SendPropertyChanging();
					this._B_Is_Deleted = value;
					this.SendPropertyChanged("B_Is_Deleted");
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
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Patient_Subscriber_Info")]
	public class tbl_Patient_Subscriber_Info : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_SUB_ID;
		
		private System.Nullable<decimal> _N_Patient_IDF;
		
		private string _VC_Relationship;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_Middle_Name;
		
		private string _VC_Suffix_Name;
		
		private string _VC_Gender;
		
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		private string _VC_SSNumber;
		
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
		
		private string _VC_Email;
		
		private string _VC_Chart_Number;
		
		private EntityRef<tbl_Patient> _tbl_Patient;
		
		public tbl_Patient_Subscriber_Info()
		{
			this._tbl_Patient = default(EntityRef<tbl_Patient>);
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_SUB_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_SUB_ID
		{
			get
			{
				return this._N_SUB_ID;
			}
			set
			{
				if ((this._N_SUB_ID != value))
				{
					this.SendPropertyChanging();
					this._N_SUB_ID = value;
					this.SendPropertyChanged("N_SUB_ID");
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Relationship", DbType="VarChar(50)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Gender", DbType="VarChar(20)")]
		public string VC_Gender
		{
			get
			{
				return this._VC_Gender;
			}
			set
			{
				if ((this._VC_Gender != value))
				{
					this.SendPropertyChanging();
					this._VC_Gender = value;
					this.SendPropertyChanged("VC_Gender");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_DOB", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_DOB
		{
			get
			{
				return this._SDT_DOB;
			}
			set
			{
				if ((this._SDT_DOB != value))
				{
					this.SendPropertyChanging();
					this._SDT_DOB = value;
					this.SendPropertyChanged("SDT_DOB");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SSNumber", DbType="VarChar(50)")]
		public string VC_SSNumber
		{
			get
			{
				return this._VC_SSNumber;
			}
			set
			{
				if ((this._VC_SSNumber != value))
				{
					this.SendPropertyChanging();
					this._VC_SSNumber = value;
					this.SendPropertyChanged("VC_SSNumber");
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email", DbType="VarChar(100)")]
		public string VC_Email
		{
			get
			{
				return this._VC_Email;
			}
			set
			{
				if ((this._VC_Email != value))
				{
					this.SendPropertyChanging();
					this._VC_Email = value;
					this.SendPropertyChanged("VC_Email");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Chart_Number", DbType="VarChar(100)")]
		public string VC_Chart_Number
		{
			get
			{
				return this._VC_Chart_Number;
			}
			set
			{
				if ((this._VC_Chart_Number != value))
				{
					this.SendPropertyChanging();
					this._VC_Chart_Number = value;
					this.SendPropertyChanged("VC_Chart_Number");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Patient_tbl_Patient_Subscriber_Info", Storage="_tbl_Patient", ThisKey="N_Patient_IDF", OtherKey="N_Patient_ID", IsForeignKey=true)]
		public tbl_Patient tbl_Patient
		{
			get
			{
				return this._tbl_Patient.Entity;
			}
			set
			{
				tbl_Patient previousValue = this._tbl_Patient.Entity;
				if (((previousValue != value) 
							|| (this._tbl_Patient.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_Patient.Entity = null;
						previousValue.tbl_Patient_Subscriber_Infos.Remove(this);
					}
					this._tbl_Patient.Entity = value;
					if ((value != null))
					{
						value.tbl_Patient_Subscriber_Infos.Add(this);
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
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
#pragma warning restore 1591
