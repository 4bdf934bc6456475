#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_CSRLog")]
	public class tbl_CSRLog : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _CSRLogID;
		
		private System.Nullable<decimal> _SubWorkOrderID;
		
		private System.Nullable<decimal> _PatientID;
		
		private System.Nullable<int> _PageNo;
		
		private System.Nullable<int> _Status;
		
		private System.Nullable<System.DateTime> _FaxDate;
		
		private System.Nullable<System.DateTime> _ReplyDate;
		
		private System.Nullable<System.DateTime> _Created_On;
		
		private System.Nullable<System.DateTime> _Modified_On;
		
		private System.Nullable<decimal> _Created_By;
		
		private System.Nullable<decimal> _Modified_By;
		
		public tbl_CSRLog()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CSRLogID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal CSRLogID
		{
			get
			{
				return this._CSRLogID;
			}
			set
			{
				if ((this._CSRLogID != value))
				{
					this.SendPropertyChanging();
					this._CSRLogID = value;
					this.SendPropertyChanged("CSRLogID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SubWorkOrderID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> SubWorkOrderID
		{
			get
			{
				return this._SubWorkOrderID;
			}
			set
			{
				if ((this._SubWorkOrderID != value))
				{
					this.SendPropertyChanging();
					this._SubWorkOrderID = value;
					this.SendPropertyChanged("SubWorkOrderID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PatientID
		{
			get
			{
				return this._PatientID;
			}
			set
			{
				if ((this._PatientID != value))
				{
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PageNo", DbType="Int")]
		public System.Nullable<int> PageNo
		{
			get
			{
				return this._PageNo;
			}
			set
			{
				if ((this._PageNo != value))
				{
					this.SendPropertyChanging();
					this._PageNo = value;
					this.SendPropertyChanged("PageNo");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Status", DbType="Int")]
		public System.Nullable<int> Status
		{
			get
			{
				return this._Status;
			}
			set
			{
				if ((this._Status != value))
				{
					this.SendPropertyChanging();
					this._Status = value;
					this.SendPropertyChanged("Status");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_FaxDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> FaxDate
		{
			get
			{
				return this._FaxDate;
			}
			set
			{
				if ((this._FaxDate != value))
				{
					this.SendPropertyChanging();
					this._FaxDate = value;
					this.SendPropertyChanged("FaxDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ReplyDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> ReplyDate
		{
			get
			{
				return this._ReplyDate;
			}
			set
			{
				if ((this._ReplyDate != value))
				{
					this.SendPropertyChanging();
					this._ReplyDate = value;
					this.SendPropertyChanged("ReplyDate");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Created_On
		{
			get
			{
				return this._Created_On;
			}
			set
			{
				if ((this._Created_On != value))
				{
					this.SendPropertyChanging();
					this._Created_On = value;
					this.SendPropertyChanged("Created_On");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Modified_On
		{
			get
			{
				return this._Modified_On;
			}
			set
			{
				if ((this._Modified_On != value))
				{
					this.SendPropertyChanging();
					this._Modified_On = value;
					this.SendPropertyChanged("Modified_On");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_By", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Created_By
		{
			get
			{
				return this._Created_By;
			}
			set
			{
				if ((this._Created_By != value))
				{
					this.SendPropertyChanging();
					this._Created_By = value;
					this.SendPropertyChanged("Created_By");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_By", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Modified_By
		{
			get
			{
				return this._Modified_By;
			}
			set
			{
				if ((this._Modified_By != value))
				{
					this.SendPropertyChanging();
					this._Modified_By = value;
					this.SendPropertyChanged("Modified_By");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_CSRLogDetails")]
	public class tbl_CSRLogDetail : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _CSRLogDetailID;
		
		private System.Nullable<decimal> _CSRLogID;
		
		private string _Description;
		
		private string _Remarks;
		
		private string _ZentetecRemarks;
		
		private System.Nullable<System.DateTime> _Created_On;
		
		private System.Nullable<System.DateTime> _Modified_On;
		
		private System.Nullable<decimal> _Created_By;
		
		private System.Nullable<decimal> _Modified_By;
		
		public tbl_CSRLogDetail()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CSRLogDetailID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal CSRLogDetailID
		{
			get
			{
				return this._CSRLogDetailID;
			}
			set
			{
				if ((this._CSRLogDetailID != value))
				{
					this.SendPropertyChanging();
					this._CSRLogDetailID = value;
					this.SendPropertyChanged("CSRLogDetailID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CSRLogID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> CSRLogID
		{
			get
			{
				return this._CSRLogID;
			}
			set
			{
				if ((this._CSRLogID != value))
				{
					this.SendPropertyChanging();
					this._CSRLogID = value;
					this.SendPropertyChanged("CSRLogID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Description", DbType="VarChar(1000)")]
		public string Description
		{
			get
			{
				return this._Description;
			}
			set
			{
				if ((this._Description != value))
				{
					this.SendPropertyChanging();
					this._Description = value;
					this.SendPropertyChanged("Description");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Remarks", DbType="VarChar(1000)")]
		public string Remarks
		{
			get
			{
				return this._Remarks;
			}
			set
			{
				if ((this._Remarks != value))
				{
					this.SendPropertyChanging();
					this._Remarks = value;
					this.SendPropertyChanged("Remarks");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ZentetecRemarks", DbType="VarChar(1000)")]
		public string ZentetecRemarks
		{
			get
			{
				return this._ZentetecRemarks;
			}
			set
			{
				if ((this._ZentetecRemarks != value))
				{
					this.SendPropertyChanging();
					this._ZentetecRemarks = value;
					this.SendPropertyChanged("ZentetecRemarks");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Created_On
		{
			get
			{
				return this._Created_On;
			}
			set
			{
				if ((this._Created_On != value))
				{
					this.SendPropertyChanging();
					this._Created_On = value;
					this.SendPropertyChanged("Created_On");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_On", DbType="DateTime")]
		public System.Nullable<System.DateTime> Modified_On
		{
			get
			{
				return this._Modified_On;
			}
			set
			{
				if ((this._Modified_On != value))
				{
					this.SendPropertyChanging();
					this._Modified_On = value;
					this.SendPropertyChanged("Modified_On");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_By", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Created_By
		{
			get
			{
				return this._Created_By;
			}
			set
			{
				if ((this._Created_By != value))
				{
					this.SendPropertyChanging();
					this._Created_By = value;
					this.SendPropertyChanged("Created_By");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modified_By", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Modified_By
		{
			get
			{
				return this._Modified_By;
			}
			set
			{
				if ((this._Modified_By != value))
				{
					this.SendPropertyChanging();
					this._Modified_By = value;
					this.SendPropertyChanged("Modified_By");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Dup_Pat")]
	public class tbl_Dup_Pat
	{
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private System.Nullable<System.DateTime> _SDT_DOB;
		
		private string _VC_Gender;
		
		public tbl_Dup_Pat()
		{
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
					this._VC_First_Name = value;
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
					this._VC_Last_Name = value;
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
					this._SDT_DOB = value;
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
					this._VC_Gender = value;
				}
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_EB_Master")]
	public class tbl_EB_Master
	{
		
		private decimal _N_EB_ID;
		
		private string _VC_EB_Code;
		
		private string _VC_EB_Type;
		
		public tbl_EB_Master()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_EB_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_EB_ID
		{
			get
			{
				return this._N_EB_ID;
			}
			set
			{
				if ((this._N_EB_ID != value))
				{
					this._N_EB_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_EB_Code", DbType="VarChar(50)")]
		public string VC_EB_Code
		{
			get
			{
				return this._VC_EB_Code;
			}
			set
			{
				if ((this._VC_EB_Code != value))
				{
					this._VC_EB_Code = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_EB_Type", DbType="VarChar(100)")]
		public string VC_EB_Type
		{
			get
			{
				return this._VC_EB_Type;
			}
			set
			{
				if ((this._VC_EB_Type != value))
				{
					this._VC_EB_Type = value;
				}
			}
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Employer")]
	public class tbl_Employer : INotifyPropertyChanging, INotifyPropertyChanged
	{
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Employer_ID;
		
		private string _VC_Employer_Name;
		
		private string _VC_Employer_Address1;
		
		private string _VC_Employer_Address2;
		
		private string _VC_Employer_City;
		
		private string _VC_Employer_State;
		
		private string _VC_Employer_Zip_Code;
		
		private string _VC_Employer_Country;
		
		private string _VC_Employer_Phone;
		
		public tbl_Employer()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Employer_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Employer_ID
		{
			get
			{
				return this._N_Employer_ID;
			}
			set
			{
				if ((this._N_Employer_ID != value))
				{
					this.SendPropertyChanging();
					this._N_Employer_ID = value;
					this.SendPropertyChanged("N_Employer_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Employer_Name", DbType="VarChar(200)")]
		public string VC_Employer_Name
		{
			get
			{
				return this._VC_Employer_Name;
			}
			set
			{
				if ((this._VC_Employer_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Employer_Name = value;
					this.SendPropertyChanged("VC_Employer_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Employer_Address1", DbType="VarChar(50)")]
		public string VC_Employer_Address1
		{
			get
			{
				return this._VC_Employer_Address1;
			}
			set
			{
				if ((this._VC_Employer_Address1 != value))
				{
					this.SendPropertyChanging();
					this._VC_Employer_Address1 = value;
					this.SendPropertyChanged("VC_Employer_Address1");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Employer_Address2", DbType="VarChar(50)")]
		public string VC_Employer_Address2
		{
			get
			{
				return this._VC_Employer_Address2;
			}
			set
			{
				if ((this._VC_Employer_Address2 != value))
				{
					this.SendPropertyChanging();
					this._VC_Employer_Address2 = value;
					this.SendPropertyChanged("VC_Employer_Address2");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Employer_City", DbType="VarChar(35)")]
		public string VC_Employer_City
		{
			get
			{
				return this._VC_Employer_City;
			}
			set
			{
				if ((this._VC_Employer_City != value))
				{
					this.SendPropertyChanging();
					this._VC_Employer_City = value;
					this.SendPropertyChanged("VC_Employer_City");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Employer_State", DbType="VarChar(35)")]
		public string VC_Employer_State
		{
			get
			{
				return this._VC_Employer_State;
			}
			set
			{
				if ((this._VC_Employer_State != value))
				{
					this.SendPropertyChanging();
					this._VC_Employer_State = value;
					this.SendPropertyChanged("VC_Employer_State");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Employer_Zip_Code", DbType="VarChar(10)")]
		public string VC_Employer_Zip_Code
		{
			get
			{
				return this._VC_Employer_Zip_Code;
			}
			set
			{
				if ((this._VC_Employer_Zip_Code != value))
				{
					this.SendPropertyChanging();
					this._VC_Employer_Zip_Code = value;
					this.SendPropertyChanged("VC_Employer_Zip_Code");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Employer_Country", DbType="VarChar(30)")]
		public string VC_Employer_Country
		{
			get
			{
				return this._VC_Employer_Country;
			}
			set
			{
				if ((this._VC_Employer_Country != value))
				{
					this.SendPropertyChanging();
					this._VC_Employer_Country = value;
					this.SendPropertyChanged("VC_Employer_Country");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Employer_Phone", DbType="VarChar(20)")]
		public string VC_Employer_Phone
		{
			get
			{
				return this._VC_Employer_Phone;
			}
			set
			{
				if ((this._VC_Employer_Phone != value))
				{
					this.SendPropertyChanging();
					this._VC_Employer_Phone = value;
					this.SendPropertyChanged("VC_Employer_Phone");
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
