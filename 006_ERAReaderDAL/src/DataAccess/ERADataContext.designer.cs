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

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Provider_Queryresponse")]
	public partial class tbl_Provider_Queryresponse : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private int _I_ID;
		
		private System.Nullable<int> _N_PQIDF;
		
		private string _T_Comment;
		
		private string _AXUserID;
		
		private System.Nullable<System.DateTime> _TimeStamp;
		
		private EntityRef<tbl_Provider_Query> _tbl_Provider_Query;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnI_IDChanging(int value);
    partial void OnI_IDChanged();
    partial void OnN_PQIDFChanging(System.Nullable<int> value);
    partial void OnN_PQIDFChanged();
    partial void OnT_CommentChanging(string value);
    partial void OnT_CommentChanged();
    partial void OnAXUserIDChanging(string value);
    partial void OnAXUserIDChanged();
    partial void OnTimeStampChanging(System.Nullable<System.DateTime> value);
    partial void OnTimeStampChanged();
    #endregion
		
		public tbl_Provider_Queryresponse()
		{
			this._tbl_Provider_Query = default(EntityRef<tbl_Provider_Query>);
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_I_ID", AutoSync=AutoSync.OnInsert, DbType="Int NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
					this.OnI_IDChanging(value);
					this.SendPropertyChanging();
					this._I_ID = value;
					this.SendPropertyChanged("I_ID");
					this.OnI_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_PQIDF", DbType="Int")]
		public System.Nullable<int> N_PQIDF
		{
			get
			{
				return this._N_PQIDF;
			}
			set
			{
				if ((this._N_PQIDF != value))
				{
					if (this._tbl_Provider_Query.HasLoadedOrAssignedValue)
					{
						throw new System.Data.Linq.ForeignKeyReferenceAlreadyHasValueException();
					}
					this.OnN_PQIDFChanging(value);
					this.SendPropertyChanging();
					this._N_PQIDF = value;
					this.SendPropertyChanged("N_PQIDF");
					this.OnN_PQIDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_T_Comment", DbType="Text", UpdateCheck=UpdateCheck.Never)]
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
					this.OnT_CommentChanging(value);
					this.SendPropertyChanging();
					this._T_Comment = value;
					this.SendPropertyChanged("T_Comment");
					this.OnT_CommentChanged();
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
					this.OnAXUserIDChanging(value);
					this.SendPropertyChanging();
					this._AXUserID = value;
					this.SendPropertyChanged("AXUserID");
					this.OnAXUserIDChanged();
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
					this.OnTimeStampChanging(value);
					this.SendPropertyChanging();
					this._TimeStamp = value;
					this.SendPropertyChanged("TimeStamp");
					this.OnTimeStampChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Provider_Query_tbl_Provider_Queryresponse", Storage="_tbl_Provider_Query", ThisKey="N_PQIDF", OtherKey="ID", IsForeignKey=true)]
		public tbl_Provider_Query tbl_Provider_Query
		{
			get
			{
				return this._tbl_Provider_Query.Entity;
			}
			set
			{
				tbl_Provider_Query previousValue = this._tbl_Provider_Query.Entity;
				if (((previousValue != value) 
							|| (this._tbl_Provider_Query.HasLoadedOrAssignedValue == false)))
				{
					this.SendPropertyChanging();
					if ((previousValue != null))
					{
						this._tbl_Provider_Query.Entity = null;
						previousValue.tbl_Provider_Queryresponses.Remove(this);
					}
					this._tbl_Provider_Query.Entity = value;
					if ((value != null))
					{
						value.tbl_Provider_Queryresponses.Add(this);
						this._N_PQIDF = value.ID;
					}
					else
					{
						this._N_PQIDF = default(Nullable<int>);
					}
					this.SendPropertyChanged("tbl_Provider_Query");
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
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Provider_Query")]
	public partial class tbl_Provider_Query : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private int _ID;
		
		private string _Comment;
		
		private System.Nullable<System.DateTime> _TimeStamp;
		
		private string _AXUserID;
		
		private string _AXClientID;
		
		private System.Nullable<bool> _Is_Answered;
		
		private EntitySet<tbl_Provider_Queryresponse> _tbl_Provider_Queryresponses;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnIDChanging(int value);
    partial void OnIDChanged();
    partial void OnCommentChanging(string value);
    partial void OnCommentChanged();
    partial void OnTimeStampChanging(System.Nullable<System.DateTime> value);
    partial void OnTimeStampChanged();
    partial void OnAXUserIDChanging(string value);
    partial void OnAXUserIDChanged();
    partial void OnAXClientIDChanging(string value);
    partial void OnAXClientIDChanged();
    partial void OnIs_AnsweredChanging(System.Nullable<bool> value);
    partial void OnIs_AnsweredChanged();
    #endregion
		
		public tbl_Provider_Query()
		{
			this._tbl_Provider_Queryresponses = new EntitySet<tbl_Provider_Queryresponse>(new Action<tbl_Provider_Queryresponse>(this.attach_tbl_Provider_Queryresponses), new Action<tbl_Provider_Queryresponse>(this.detach_tbl_Provider_Queryresponses));
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ID", AutoSync=AutoSync.OnInsert, DbType="Int NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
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
					this.OnIDChanging(value);
					this.SendPropertyChanging();
					this._ID = value;
					this.SendPropertyChanged("ID");
					this.OnIDChanged();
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
					this.OnCommentChanging(value);
					this.SendPropertyChanging();
					this._Comment = value;
					this.SendPropertyChanged("Comment");
					this.OnCommentChanged();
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
					this.OnTimeStampChanging(value);
					this.SendPropertyChanging();
					this._TimeStamp = value;
					this.SendPropertyChanged("TimeStamp");
					this.OnTimeStampChanged();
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
					this.OnAXUserIDChanging(value);
					this.SendPropertyChanging();
					this._AXUserID = value;
					this.SendPropertyChanged("AXUserID");
					this.OnAXUserIDChanged();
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
					this.OnAXClientIDChanging(value);
					this.SendPropertyChanging();
					this._AXClientID = value;
					this.SendPropertyChanged("AXClientID");
					this.OnAXClientIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Is_Answered", DbType="Bit")]
		public System.Nullable<bool> Is_Answered
		{
			get
			{
				return this._Is_Answered;
			}
			set
			{
				if ((this._Is_Answered != value))
				{
					this.OnIs_AnsweredChanging(value);
					this.SendPropertyChanging();
					this._Is_Answered = value;
					this.SendPropertyChanged("Is_Answered");
					this.OnIs_AnsweredChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.AssociationAttribute(Name="tbl_Provider_Query_tbl_Provider_Queryresponse", Storage="_tbl_Provider_Queryresponses", ThisKey="ID", OtherKey="N_PQIDF")]
		public EntitySet<tbl_Provider_Queryresponse> tbl_Provider_Queryresponses
		{
			get
			{
				return this._tbl_Provider_Queryresponses;
			}
			set
			{
				this._tbl_Provider_Queryresponses.Assign(value);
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
		
		private void attach_tbl_Provider_Queryresponses(tbl_Provider_Queryresponse entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Provider_Query = this;
		}
		
		private void detach_tbl_Provider_Queryresponses(tbl_Provider_Queryresponse entity)
		{
			this.SendPropertyChanging();
			entity.tbl_Provider_Query = null;
		}
	}
	
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Transactions_Comment_Response")]
	public partial class tbl_Transactions_Comment_Response : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _I_ID;
		
		private System.Nullable<decimal> _Claim_Number;
		
		private string _Comment;
		
		private string _Created_By;
		
		private System.Nullable<System.DateTime> _Date_Created;
		
		private int _Is_Response;
		
    #region Extensibility Method Definitions
    partial void OnLoaded();
    partial void OnValidate(System.Data.Linq.ChangeAction action);
    partial void OnCreated();
    partial void OnI_IDChanging(decimal value);
    partial void OnI_IDChanged();
    partial void OnNCommentIDFChanging(System.Nullable<decimal> value);
    partial void OnNCommentIDFChanged();
    partial void OnCommentChanging(string value);
    partial void OnCommentChanged();
    partial void OnCreated_ByChanging(string value);
    partial void OnCreated_ByChanged();
    partial void OnDate_CreatedChanging(System.Nullable<System.DateTime> value);
    partial void OnDate_CreatedChanged();
    partial void OnIs_ResponseChanging(int value);
    partial void OnIs_ResponseChanged();
    #endregion
		
		public tbl_Transactions_Comment_Response()
		{
			OnCreated();
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_I_ID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal I_ID
		{
			get
			{
				return this._I_ID;
			}
			set
			{
				if ((this._I_ID != value))
				{
					this.OnI_IDChanging(value);
					this.SendPropertyChanging();
					this._I_ID = value;
					this.SendPropertyChanged("I_ID");
					this.OnI_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Number", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> NCommentIDF
		{
			get
			{
				return this._Claim_Number;
			}
			set
			{
				if ((this._Claim_Number != value))
				{
					this.OnNCommentIDFChanging(value);
					this.SendPropertyChanging();
					this._Claim_Number = value;
					this.SendPropertyChanged("NCommentIDF");
					this.OnNCommentIDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Comment", DbType="VarChar(5000)")]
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
					this.OnCommentChanging(value);
					this.SendPropertyChanging();
					this._Comment = value;
					this.SendPropertyChanged("Comment");
					this.OnCommentChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Created_By", DbType="VarChar(50)")]
		public string Created_By
		{
			get
			{
				return this._Created_By;
			}
			set
			{
				if ((this._Created_By != value))
				{
					this.OnCreated_ByChanging(value);
					this.SendPropertyChanging();
					this._Created_By = value;
					this.SendPropertyChanged("Created_By");
					this.OnCreated_ByChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_Created", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> Date_Created
		{
			get
			{
				return this._Date_Created;
			}
			set
			{
				if ((this._Date_Created != value))
				{
					this.OnDate_CreatedChanging(value);
					this.SendPropertyChanging();
					this._Date_Created = value;
					this.SendPropertyChanged("Date_Created");
					this.OnDate_CreatedChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Is_Response", DbType="tinyint")]
		public int Is_Response
		{
			get
			{
				return this._Is_Response;
			}
			set
			{
				if ((this._Is_Response != value))
				{
					this.OnIs_ResponseChanging(value);
					this.SendPropertyChanging();
					this._Is_Response = value;
					this.SendPropertyChanged("Is_Response");
					this.OnIs_ResponseChanged();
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
