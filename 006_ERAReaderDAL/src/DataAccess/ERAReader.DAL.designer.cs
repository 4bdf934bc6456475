#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Client_User")]
	public class tbl_Client_User
	{
		
		private decimal _N_CU_ID;
		
		private System.Nullable<decimal> _N_Client_IDF;
		
		private string _VC_First_Name;
		
		private string _VC_Last_Name;
		
		private string _VC_User_ID;
		
		private string _VC_User_Password;
		
		private string _VC_User_Level;
		
		private string _VC_Designation;
		
		private string _VC_Phone1;
		
		private string _VC_Phone_Type1;
		
		private string _VC_Phone2;
		
		private string _VC_Phone_Type2;
		
		private string _VC_Phone3;
		
		private string _VC_Phone_Type3;
		
		private string _VC_Email_ID;
		
		private string _VC_Role;
		
		private string _VC_Comment;
		
		public tbl_Client_User()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_CU_ID", AutoSync=AutoSync.Always, DbType="Decimal(18,0) NOT NULL IDENTITY", IsDbGenerated=true)]
		public decimal N_CU_ID
		{
			get
			{
				return this._N_CU_ID;
			}
			set
			{
				if ((this._N_CU_ID != value))
				{
					this._N_CU_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_IDF", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_Client_IDF
		{
			get
			{
				return this._N_Client_IDF;
			}
			set
			{
				if ((this._N_Client_IDF != value))
				{
					this._N_Client_IDF = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_First_Name", DbType="VarChar(35)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Last_Name", DbType="VarChar(35)")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ID", DbType="VarChar(20)")]
		public string VC_User_ID
		{
			get
			{
				return this._VC_User_ID;
			}
			set
			{
				if ((this._VC_User_ID != value))
				{
					this._VC_User_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Password", DbType="VarChar(100)")]
		public string VC_User_Password
		{
			get
			{
				return this._VC_User_Password;
			}
			set
			{
				if ((this._VC_User_Password != value))
				{
					this._VC_User_Password = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Level", DbType="VarChar(10)")]
		public string VC_User_Level
		{
			get
			{
				return this._VC_User_Level;
			}
			set
			{
				if ((this._VC_User_Level != value))
				{
					this._VC_User_Level = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Designation", DbType="VarChar(50)")]
		public string VC_Designation
		{
			get
			{
				return this._VC_Designation;
			}
			set
			{
				if ((this._VC_Designation != value))
				{
					this._VC_Designation = value;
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
					this._VC_Phone1 = value;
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
					this._VC_Phone_Type1 = value;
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
					this._VC_Phone2 = value;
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
					this._VC_Phone_Type2 = value;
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
					this._VC_Phone3 = value;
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
					this._VC_Phone_Type3 = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Email_ID", DbType="VarChar(100)")]
		public string VC_Email_ID
		{
			get
			{
				return this._VC_Email_ID;
			}
			set
			{
				if ((this._VC_Email_ID != value))
				{
					this._VC_Email_ID = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Role", DbType="VarChar(50)")]
		public string VC_Role
		{
			get
			{
				return this._VC_Role;
			}
			set
			{
				if ((this._VC_Role != value))
				{
					this._VC_Role = value;
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Comment", DbType="VarChar(3000)")]
		public string VC_Comment
		{
			get
			{
				return this._VC_Comment;
			}
			set
			{
				if ((this._VC_Comment != value))
				{
					this._VC_Comment = value;
				}
			}
		}
	}

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Comment")]
	public class tbl_Comment : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private int _ID;
		
		private string _Title;
		
		private string _Comment;
		
		private System.Nullable<System.DateTime> _TimeStamp;
		
		private string _AXUserID;
		
		private string _AXIP;
		
		private System.Nullable<bool> _BugStatus;
		
		private string _AXClientID;
		
		private string _AdminComment;
		
		private string _VC_Module;

        public tbl_Comment()
        {
        }
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", DbType="Int NOT NULL", IsPrimaryKey=true)]
		public int ID
		{
			get
			{
				return this._ID;
			}
			set
			{
				if ((this._ID != value))
				{
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Title", DbType="NVarChar(150)")]
		public string Title
		{
			get
			{
				return this._Title;
			}
			set
			{
				if ((this._Title != value))
				{
					this.SendPropertyChanging();
					this._Title = value;
					this.SendPropertyChanged("Title");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Comment", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string Comment
		{
			get
			{
				return this._Comment;
			}
			set
			{
				if ((this._Comment != value))
				{
					this.SendPropertyChanging();
					this._Comment = value;
					this.SendPropertyChanged("Comment");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TimeStamp", DbType="DateTime")]
		public System.Nullable<System.DateTime> TimeStamp
		{
			get
			{
				return this._TimeStamp;
			}
			set
			{
				if ((this._TimeStamp != value))
				{
					this.SendPropertyChanging();
					this._TimeStamp = value;
					this.SendPropertyChanged("TimeStamp");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AXUserID", DbType="VarChar(50)")]
		public string AXUserID
		{
			get
			{
				return this._AXUserID;
			}
			set
			{
				if ((this._AXUserID != value))
				{
					this.SendPropertyChanging();
					this._AXUserID = value;
					this.SendPropertyChanged("AXUserID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AXIP", DbType="VarChar(50)")]
		public string AXIP
		{
			get
			{
				return this._AXIP;
			}
			set
			{
				if ((this._AXIP != value))
				{
					this.SendPropertyChanging();
					this._AXIP = value;
					this.SendPropertyChanged("AXIP");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_BugStatus", DbType="Bit")]
		public System.Nullable<bool> BugStatus
		{
			get
			{
				return this._BugStatus;
			}
			set
			{
				if ((this._BugStatus != value))
				{
					this.SendPropertyChanging();
					this._BugStatus = value;
					this.SendPropertyChanged("BugStatus");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AXClientID", DbType="VarChar(50)")]
		public string AXClientID
		{
			get
			{
				return this._AXClientID;
			}
			set
			{
				if ((this._AXClientID != value))
				{
					this.SendPropertyChanging();
					this._AXClientID = value;
					this.SendPropertyChanged("AXClientID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_AdminComment", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string AdminComment
		{
			get
			{
				return this._AdminComment;
			}
			set
			{
				if ((this._AdminComment != value))
				{
					this.SendPropertyChanging();
					this._AdminComment = value;
					this.SendPropertyChanged("AdminComment");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Module", CanBeNull=false)]
		public string VC_Module
		{
			get
			{
				return this._VC_Module;
			}
			set
			{
				if ((this._VC_Module != value))
				{
					this.SendPropertyChanging();
					this._VC_Module = value;
					this.SendPropertyChanged("VC_Module");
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
