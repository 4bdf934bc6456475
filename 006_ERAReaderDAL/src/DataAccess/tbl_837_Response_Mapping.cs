/*
 * Maps rows of dbo.tbl_837_Response_Mapping for LINQ to SQL: an identity key, three required
 * decimal references and two text columns. A setter runs only on a real change, and always in this
 * order: the property's Changing hook, a PropertyChanging event, the field write, a
 * PropertyChanged event naming the property, then the Changed hook. PropertyChanging comes before
 * the write so that the DataContext's change tracker can record the original values. The two
 * events are how the entity tells that tracker, and any bound listener, what changed.
 */
using System;
using System.ComponentModel;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_837_Response_Mapping")]
    public partial class tbl_837_Response_Mapping : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One shared args object with an empty property name serves every PropertyChanging event
		/// from all instances. Listeners therefore learn that the entity is about to change, but
		/// not which property.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		private decimal _N_Id;
		
		private decimal _N_837_Cl_Idf;
		
		private decimal _N_837_Det_Idf;
		
		private decimal _N_Response_Idf;
		
		private string _VC_File_Type;
		
		private string _VC_Response_Text;
		
    	#region Extensibility Method Definitions
		partial void OnCreated();
		partial void N_IdChanging(decimal value);
		partial void N_IdChanged();
		partial void N_837_Cl_IdfChanging(decimal value);
		partial void N_837_Cl_IdfChanged();
		partial void N_837_Det_IdfChanging(decimal value);
		partial void N_837_Det_IdfChanged();
		partial void N_Response_IdfChanging(decimal value);
		partial void N_Response_IdfChanged();
		partial void VC_File_TypeChanging(string value);
		partial void VC_File_TypeChanged();
		partial void VC_Response_TextChanging(string value);
		partial void VC_Response_TextChanged();
		#endregion
		
		public tbl_837_Response_Mapping()
		{
			OnCreated();
		}

		/// <summary>
		/// The database fills this identity key. AutoSync.OnInsert makes LINQ to SQL read the
		/// generated value back into the object after the insert, so a new object reads 0 here
		/// until SubmitChanges completes.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Id", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal N_Id
		{
			get
			{
				return this._N_Id;
			}
			set
			{
				if ((this._N_Id != value))
				{
					this.N_IdChanging(value);
					this.SendPropertyChanging();
					this._N_Id = value;
					this.SendPropertyChanged("N_Id");
					this.N_IdChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_837_Cl_Idf", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_837_Cl_Idf
		{
			get
			{
				return this._N_837_Cl_Idf;
			}
			set
			{
				if ((this._N_837_Cl_Idf != value))
				{
					this.N_837_Cl_IdfChanging(value);
					this.SendPropertyChanging();
					this._N_837_Cl_Idf = value;
					this.SendPropertyChanged("N_837_Cl_Idf");
					this.N_837_Cl_IdfChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_837_Det_Idf", DbType="Decimal(18,0) NOT NULL")]
		public decimal N_837_Det_Idf
		{
			get
			{
				return this._N_837_Det_Idf;
			}
			set
			{
				if ((this._N_837_Det_Idf != value))
				{
					this.N_837_Det_IdfChanging(value);
					this.SendPropertyChanging();
					this._N_837_Det_Idf = value;
					this.SendPropertyChanged("N_837_Det_Idf");
					this.N_837_Det_IdfChanged();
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
					this.N_Response_IdfChanging(value);
					this.SendPropertyChanging();
					this._N_Response_Idf = value;
					this.SendPropertyChanged("N_Response_Idf");
					this.N_Response_IdfChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_File_Type", DbType="VarChar(50)")]
		public string VC_File_Type
		{
			get
			{
				return this._VC_File_Type;
			}
			set
			{
				if ((this._VC_File_Type != value))
				{
					this.VC_File_TypeChanging(value);
					this.SendPropertyChanging();
					this._VC_File_Type = value;
					this.SendPropertyChanged("VC_File_Type");
					this.VC_File_TypeChanged();
				}
			}
		}
		
		/// <summary>
		/// UpdateCheck.Never leaves this Text column out of the optimistic concurrency check.
		/// Updates and deletes compare only the other columns against their original values.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Response_Text", DbType="Text", UpdateCheck=UpdateCheck.Never)]
		public string VC_Response_Text
		{
			get
			{
				return this._VC_Response_Text;
			}
			set
			{
				if ((this._VC_Response_Text != value))
				{
					this.VC_Response_TextChanging(value);
					this.SendPropertyChanging();
					this._VC_Response_Text = value;
					this.SendPropertyChanged("VC_Response_Text");
					this.VC_Response_TextChanged();
				}
			}
		}
		
		public event PropertyChangingEventHandler PropertyChanging;
		
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Does nothing when no handler is attached. Otherwise it must run before the field
		/// changes, so that a handler still sees the old value.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			if ((this.PropertyChanging != null))
			{
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Builds a new args object on each call because, unlike the changing event, this one
		/// carries the property name.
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
