/*
 * Maps rows of dbo.tbl_User_System_Info to objects for LINQ to SQL, using four string columns and
 * no identity or primary key column. LINQ to SQL can therefore read rows through this class but
 * not insert, update or delete them. Each setter compares with ordinal string equality. Only on a
 * real change does it call the matching Changing hook with the new value, store it, then call the
 * Changed hook.
 */
using System.Data;
using System.Data.Linq;
using System.Data.Linq.Mapping;
using System.Data.Common;
using System.Linq.Expressions;

namespace ERAReader.DAL.DataAccess
{
	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_User_System_Info")]
	public partial class tbl_User_System_Info
	{
		
		private string _VC_User_Login_IDF;
		
		private string _VC_User_ComputerName;
		
		private string _VC_User_UserDomain;
		
		private string _VC_User_UserName;
		
		public tbl_User_System_Info()
		{
			OnCreated();
		}
		
		/// <summary>
		/// The VarChar(20) length limit is not checked here. Any string, or null, is kept in the
		/// object as given.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_Login_IDF", DbType="VarChar(20)")]
		public string VC_User_Login_IDF
		{
			get
			{
				return this._VC_User_Login_IDF;
			}
			set
			{
				// A null and an empty string are unequal, so switching between them counts as a
				// change and runs both hooks.
				if ((this._VC_User_Login_IDF != value))
				{
					this.On_VC_User_Login_IDFChanging(value);
					this._VC_User_Login_IDF = value;
					this.On_VC_User_Login_IDFChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_ComputerName", DbType="VarChar(200)")]
		public string VC_User_ComputerName
		{
			get
			{
				return this._VC_User_ComputerName;
			}
			set
			{
				if ((this._VC_User_ComputerName != value))
				{
					this.On_VC_User_ComputerNameChanging(value);
					this._VC_User_ComputerName = value;
					this.On_VC_User_ComputerNameChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_UserDomain", DbType="VarChar(200)")]
		public string VC_User_UserDomain
		{
			get
			{
				return this._VC_User_UserDomain;
			}
			set
			{
				if ((this._VC_User_UserDomain != value))
				{
					this.On_VC_User_UserDomainChanging(value);
					this._VC_User_UserDomain = value;
					this.On_VC_User_UserDomainChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_User_UserName", DbType="VarChar(200)")]
		public string VC_User_UserName
		{
			get
			{
				return this._VC_User_UserName;
			}
			set
			{
				if ((this._VC_User_UserName != value))
				{
					this.On_VC_User_UserNameChanging(value);
					this._VC_User_UserName = value;
					this.On_VC_User_UserNameChanged();
				}
			}
		}

        /// <summary>
        /// These hooks run only if some other part of the partial class gives them a body.
        /// Otherwise their calls disappear from the setters.
        /// </summary>
        partial void OnCreated();
        partial void On_VC_User_Login_IDFChanging(string value);
        partial void On_VC_User_Login_IDFChanged();
        partial void On_VC_User_ComputerNameChanging(string value);
        partial void On_VC_User_ComputerNameChanged();
        partial void On_VC_User_UserDomainChanging(string value);
        partial void On_VC_User_UserDomainChanged();
        partial void On_VC_User_UserNameChanging(string value);
        partial void On_VC_User_UserNameChanged();
	}
}
