#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Emdeon_837_Claims")]
	public class tbl_Emdeon_837_Claim : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_837Cl_Id;
		
		private string _VC_837;
		
		private System.Nullable<System.DateTime> _SDT_Submission_Date;
		
		private string _VC_SubmittedBy;
		
		private System.Nullable<decimal> _N_ISA_Ctrl_Num;
		
		private System.Nullable<decimal> _N_GS_Ctrl_Num;
		
		private string _VC_Emdeon_Tracking_Num;
		
		private bool _B_Status;
		
		private System.Nullable<bool> _b_Is_Error;
		
		private string _VC_Error;
		
		private System.Nullable<decimal> _ClientId;
		
		private string _VC_Error_Type;
		
    public event PropertyChangingEventHandler PropertyChanging;
    
    public event PropertyChangedEventHandler PropertyChanged;

		public tbl_Emdeon_837_Claim()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_837Cl_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_837Cl_Id
		{
			get
			{
				return this._N_837Cl_Id;
			}
			set
			{
				if ((this._N_837Cl_Id != value))
				{
					this.SendPropertyChanging();
					this._N_837Cl_Id = value;
					this.SendPropertyChanged("N_837Cl_Id");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_837", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string VC_837
		{
			get
			{
				return this._VC_837;
			}
			set
			{
				if ((this._VC_837 != value))
				{
					this.SendPropertyChanging();
					this._VC_837 = value;
					this.SendPropertyChanged("VC_837");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Submission_Date", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Submission_Date
		{
			get
			{
				return this._SDT_Submission_Date;
			}
			set
			{
				if ((this._SDT_Submission_Date != value))
				{
					this.SendPropertyChanging();
					this._SDT_Submission_Date = value;
					this.SendPropertyChanged("SDT_Submission_Date");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_SubmittedBy", DbType="VarChar(50)")]
		public string VC_SubmittedBy
		{
			get
			{
				return this._VC_SubmittedBy;
			}
			set
			{
				if ((this._VC_SubmittedBy != value))
				{
					this.SendPropertyChanging();
					this._VC_SubmittedBy = value;
					this.SendPropertyChanged("VC_SubmittedBy");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_ISA_Ctrl_Num", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_ISA_Ctrl_Num
		{
			get
			{
				return this._N_ISA_Ctrl_Num;
			}
			set
			{
				if ((this._N_ISA_Ctrl_Num != value))
				{
					this.SendPropertyChanging();
					this._N_ISA_Ctrl_Num = value;
					this.SendPropertyChanged("N_ISA_Ctrl_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_GS_Ctrl_Num", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> N_GS_Ctrl_Num
		{
			get
			{
				return this._N_GS_Ctrl_Num;
			}
			set
			{
				if ((this._N_GS_Ctrl_Num != value))
				{
					this.SendPropertyChanging();
					this._N_GS_Ctrl_Num = value;
					this.SendPropertyChanged("N_GS_Ctrl_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Emdeon_Tracking_Num", DbType="VarChar(20)")]
		public string VC_Emdeon_Tracking_Num
		{
			get
			{
				return this._VC_Emdeon_Tracking_Num;
			}
			set
			{
				if ((this._VC_Emdeon_Tracking_Num != value))
				{
					this.SendPropertyChanging();
					this._VC_Emdeon_Tracking_Num = value;
					this.SendPropertyChanged("VC_Emdeon_Tracking_Num");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Status", DbType="bit")]
		public bool B_Status
		{
			get
			{
				return this._B_Status;
			}
			set
			{
				if ((this._B_Status != value))
				{
					this.SendPropertyChanging();
					this._B_Status = value;
					this.SendPropertyChanged("B_Status");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_b_Is_Error", DbType="bit")]
		public System.Nullable<bool> b_Is_Error
		{
			get
			{
				return this._b_Is_Error;
			}
			set
			{
				if ((this._b_Is_Error != value))
				{
					this.SendPropertyChanging();
					this._b_Is_Error = value;
					this.SendPropertyChanged("b_Is_Error");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Error", DbType="Varchar(200)")]
		public string VC_Error
		{
			get
			{
				return this._VC_Error;
			}
			set
			{
				if ((this._VC_Error != value))
				{
					this.SendPropertyChanging();
					this._VC_Error = value;
					this.SendPropertyChanged("VC_Error");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientId", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ClientId
		{
			get
			{
				return this._ClientId;
			}
			set
			{
				if ((this._ClientId != value))
				{
					this.SendPropertyChanging();
					this._ClientId = value;
					this.SendPropertyChanged("ClientId");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Error_Type", DbType="varchar(200)")]
		public string VC_Error_Type
		{
			get
			{
				return this._VC_Error_Type;
			}
			set
			{
				if ((this._VC_Error_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Error_Type = value;
					this.SendPropertyChanged("VC_Error_Type");
				}
			}
		}
		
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Emdeon_GetFiles")]
	public class tbl_Emdeon_GetFile : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Response_Id;
		
		private string _VC_Emdeon_Response;
		
		private string _VC_File_Name;
		
		private System.Nullable<System.DateTime> _SDT_Received_On;
		
		private string _VC_ReceivedBy;
		
		private bool _B_Read_Status;
		
    public event PropertyChangingEventHandler PropertyChanging;
    
    public event PropertyChangedEventHandler PropertyChanged;

		public tbl_Emdeon_GetFile()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Response_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Response_Id
		{
			get
			{
				return this._N_Response_Id;
			}
			set
			{
				if ((this._N_Response_Id != value))
				{
					this.SendPropertyChanging();
					this._N_Response_Id = value;
					this.SendPropertyChanged("N_Response_Id");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Emdeon_Response", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string VC_Emdeon_Response
		{
			get
			{
				return this._VC_Emdeon_Response;
			}
			set
			{
				if ((this._VC_Emdeon_Response != value))
				{
					this.SendPropertyChanging();
					this._VC_Emdeon_Response = value;
					this.SendPropertyChanged("VC_Emdeon_Response");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_File_Name", DbType="VarChar(50)")]
		public string VC_File_Name
		{
			get
			{
				return this._VC_File_Name;
			}
			set
			{
				if ((this._VC_File_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_File_Name = value;
					this.SendPropertyChanged("VC_File_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_Received_On", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_Received_On
		{
			get
			{
				return this._SDT_Received_On;
			}
			set
			{
				if ((this._SDT_Received_On != value))
				{
					this.SendPropertyChanging();
					this._SDT_Received_On = value;
					this.SendPropertyChanged("SDT_Received_On");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ReceivedBy", DbType="VarChar(50)")]
		public string VC_ReceivedBy
		{
			get
			{
				return this._VC_ReceivedBy;
			}
			set
			{
				if ((this._VC_ReceivedBy != value))
				{
					this.SendPropertyChanging();
					this._VC_ReceivedBy = value;
					this.SendPropertyChanged("VC_ReceivedBy");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Read_Status", DbType="bit")]
		public bool B_Read_Status
		{
			get
			{
				return this._B_Read_Status;
			}
			set
			{
				if ((this._B_Read_Status != value))
				{
					this.SendPropertyChanging();
					this._B_Read_Status = value;
					this.SendPropertyChanged("B_Read_Status");
				}
			}
		}
		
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Emdeon_Segregated_Responses")]
	public class tbl_Emdeon_Segregated_Response : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Seg_Id;
		
		private decimal _N_837Cl_Idf;
		
		private decimal _N_Response_Idf;
		
		private string _VC_Response;
		
		private string _VC_Response_Type;
		
		private string _VC_Type_Name;
		
		private System.Nullable<decimal> _N_837Det_Idf;
		
		private System.Nullable<bool> _B_Read_Status;
		
    public event PropertyChangingEventHandler PropertyChanging;
    
    public event PropertyChangedEventHandler PropertyChanged;

		public tbl_Emdeon_Segregated_Response()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Seg_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Seg_Id
		{
			get
			{
				return this._N_Seg_Id;
			}
			set
			{
				if ((this._N_Seg_Id != value))
				{
					this.SendPropertyChanging();
					this._N_Seg_Id = value;
					this.SendPropertyChanged("N_Seg_Id");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_837Cl_Idf", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_837Cl_Idf
		{
			get
			{
				return this._N_837Cl_Idf;
			}
			set
			{
				if ((this._N_837Cl_Idf != value))
				{
					this.SendPropertyChanging();
					this._N_837Cl_Idf = value;
					this.SendPropertyChanged("N_837Cl_Idf");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Response_Idf", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_Response_Idf
		{
			get
			{
				return this._N_Response_Idf;
			}
			set
			{
				if ((this._N_Response_Idf != value))
				{
					this.SendPropertyChanging();
					this._N_Response_Idf = value;
					this.SendPropertyChanged("N_Response_Idf");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Response", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string VC_Response
		{
			get
			{
				return this._VC_Response;
			}
			set
			{
				if ((this._VC_Response != value))
				{
					this.SendPropertyChanging();
					this._VC_Response = value;
					this.SendPropertyChanged("VC_Response");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Response_Type", DbType="VarChar(10)")]
		public string VC_Response_Type
		{
			get
			{
				return this._VC_Response_Type;
			}
			set
			{
				if ((this._VC_Response_Type != value))
				{
					this.SendPropertyChanging();
					this._VC_Response_Type = value;
					this.SendPropertyChanged("VC_Response_Type");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Type_Name", DbType="varchar(50)", UpdateCheck=UpdateCheck.Never)]
		public string VC_Type_Name
		{
			get
			{
				return this._VC_Type_Name;
			}
			set
			{
				if ((this._VC_Type_Name != value))
				{
					this.SendPropertyChanging();
					this._VC_Type_Name = value;
					this.SendPropertyChanged("VC_Type_Name");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_837Det_Idf", DbType="decimal(18)")]
		public System.Nullable<decimal> N_837Det_Idf
		{
			get
			{
				return this._N_837Det_Idf;
			}
			set
			{
				if ((this._N_837Det_Idf != value))
				{
					this.SendPropertyChanging();
					this._N_837Det_Idf = value;
					this.SendPropertyChanged("N_837Det_Idf");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Read_Status", DbType="bit")]
		public System.Nullable<bool> B_Read_Status
		{
			get
			{
				return this._B_Read_Status;
			}
			set
			{
				if ((this._B_Read_Status != value))
				{
					this.SendPropertyChanging();
					this._B_Read_Status = value;
					this.SendPropertyChanged("B_Read_Status");
				}
			}
		}
		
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="")]
	public class tbl_Comment_Response : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private int _I_ID;
		
		private int _I_FID;
		
		private string _T_Comment;
		
		private System.DateTime _D_TimeStamp;
		
		private string _VC_UserID;

    public event PropertyChangingEventHandler PropertyChanging;
    
    public event PropertyChangedEventHandler PropertyChanged;

		public tbl_Comment_Response()
		{
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_I_ID", IsPrimaryKey=true, IsDbGenerated=true)]
		public int I_ID
		{
			get
			{
				return this._I_ID;
			}
			set
			{
				if ((this._I_ID != value))
				{
					this.SendPropertyChanging();
					this._I_ID = value;
					this.SendPropertyChanged("I_ID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_I_FID")]
		public int I_FID
		{
			get
			{
				return this._I_FID;
			}
			set
			{
				if ((this._I_FID != value))
				{
					this.SendPropertyChanging();
					this._I_FID = value;
					this.SendPropertyChanged("I_FID");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_T_Comment", CanBeNull=false)]
		public string T_Comment
		{
			get
			{
				return this._T_Comment;
			}
			set
			{
				if ((this._T_Comment != value))
				{
					this.SendPropertyChanging();
					this._T_Comment = value;
					this.SendPropertyChanged("T_Comment");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_D_TimeStamp")]
		public System.DateTime D_TimeStamp
		{
			get
			{
				return this._D_TimeStamp;
			}
			set
			{
				if ((this._D_TimeStamp != value))
				{
					this.SendPropertyChanging();
					this._D_TimeStamp = value;
					this.SendPropertyChanged("D_TimeStamp");
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_UserID", CanBeNull=false)]
		public string VC_UserID
		{
			get
			{
				return this._VC_UserID;
			}
			set
			{
				if ((this._VC_UserID != value))
				{
					this.SendPropertyChanging();
					this._VC_UserID = value;
					this.SendPropertyChanged("VC_UserID");
				}
			}
		}
		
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
