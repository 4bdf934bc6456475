#pragma warning disable 1591

namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Deposit_Slip")]
	public class tbl_Deposit_Slip
	{
		private int _N_DepositSlip_ID;
		
		private System.Nullable<int> _N_Insurance_IDF;
		
		private string _VC_Payment_Method;
		
		private System.Nullable<decimal> _N_CheckAmount;
		
		private System.Nullable<System.DateTime> _SDT_CheckDate;
		
		private string _VC_CheckNumber;
		
		private string _VC_Bank;
		
		private System.Nullable<decimal> _N_Total_UnApplied;
		
		private System.Nullable<decimal> _N_Total_Applied;
		
		private System.Nullable<System.DateTime> _SDT_CreationDate;
		
		private System.Nullable<System.DateTime> _SDT_ModificationDate;
		
		private System.Nullable<bool> _B_Is_InActive;
		
		private bool _B_is_Finalize;
		
		private System.Nullable<decimal> _CreditAmount;
		
		private string _CreditNote;
		
		private string _DepositNote;
		
		private System.Nullable<int> _N_Client_IDF;
		
		private System.Nullable<System.DateTime> _SDT_ReceiptDate;
		
		private string _VC_DepositSlipName;
		
		private string _VC_UserID;
		
		private string _VC_PayerType;
		
		private string _VC_ChartNo;

		private System.Nullable<decimal> _DebitAmount;

		public tbl_Deposit_Slip()
		{
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_DepositSlip_ID", DbType="Int NOT NULL")]
		public int N_DepositSlip_ID
		{
			get
			{
				return this._N_DepositSlip_ID;
			}
			set
			{
				if ((this._N_DepositSlip_ID != value))
				{
					this._N_DepositSlip_ID = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Insurance_IDF", DbType="Int")]
		public System.Nullable<int> N_Insurance_IDF
		{
			get
			{
				return this._N_Insurance_IDF;
			}
			set
			{
				if ((this._N_Insurance_IDF != value))
				{
					this._N_Insurance_IDF = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Payment_Method", DbType="VarChar(30)")]
		public string VC_Payment_Method
		{
			get
			{
				return this._VC_Payment_Method;
			}
			set
			{
				if ((this._VC_Payment_Method != value))
				{
					this._VC_Payment_Method = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_CheckAmount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_CheckAmount
		{
			get
			{
				return this._N_CheckAmount;
			}
			set
			{
				if ((this._N_CheckAmount != value))
				{
					this._N_CheckAmount = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_CheckDate", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_CheckDate
		{
			get
			{
				return this._SDT_CheckDate;
			}
			set
			{
				if ((this._SDT_CheckDate != value))
				{
					this._SDT_CheckDate = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_CheckNumber", DbType="VarChar(30)")]
		public string VC_CheckNumber
		{
			get
			{
				return this._VC_CheckNumber;
			}
			set
			{
				if ((this._VC_CheckNumber != value))
				{
					this._VC_CheckNumber = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_Bank", DbType="VarChar(100)")]
		public string VC_Bank
		{
			get
			{
				return this._VC_Bank;
			}
			set
			{
				if ((this._VC_Bank != value))
				{
					this._VC_Bank = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Total_UnApplied", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Total_UnApplied
		{
			get
			{
				return this._N_Total_UnApplied;
			}
			set
			{
				if ((this._N_Total_UnApplied != value))
				{
					this._N_Total_UnApplied = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Total_Applied", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> N_Total_Applied
		{
			get
			{
				return this._N_Total_Applied;
			}
			set
			{
				if ((this._N_Total_Applied != value))
				{
					this._N_Total_Applied = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_CreationDate", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_CreationDate
		{
			get
			{
				return this._SDT_CreationDate;
			}
			set
			{
				if ((this._SDT_CreationDate != value))
				{
					this._SDT_CreationDate = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_ModificationDate", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_ModificationDate
		{
			get
			{
				return this._SDT_ModificationDate;
			}
			set
			{
				if ((this._SDT_ModificationDate != value))
				{
					this._SDT_ModificationDate = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_Is_InActive", DbType="Bit")]
		public System.Nullable<bool> B_Is_InActive
		{
			get
			{
				return this._B_Is_InActive;
			}
			set
			{
				if ((this._B_Is_InActive != value))
				{
					this._B_Is_InActive = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_B_is_Finalize", DbType="Bit NOT NULL")]
		public bool B_is_Finalize
		{
			get
			{
				return this._B_is_Finalize;
			}
			set
			{
				if ((this._B_is_Finalize != value))
				{
					this._B_is_Finalize = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CreditAmount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> CreditAmount
		{
			get
			{
				return this._CreditAmount;
			}
			set
			{
				if ((this._CreditAmount != value))
				{
					this._CreditAmount = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CreditNote", DbType="VarChar(1024)")]
		public string CreditNote
		{
			get
			{
				return this._CreditNote;
			}
			set
			{
				if ((this._CreditNote != value))
				{
					this._CreditNote = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DepositNote", DbType="VarChar(100)")]
		public string DepositNote
		{
			get
			{
				return this._DepositNote;
			}
			set
			{
				if ((this._DepositNote != value))
				{
					this._DepositNote = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_N_Client_IDF", DbType="Int")]
		public System.Nullable<int> N_Client_IDF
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

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_SDT_ReceiptDate", DbType="SmallDateTime")]
		public System.Nullable<System.DateTime> SDT_ReceiptDate
		{
			get
			{
				return this._SDT_ReceiptDate;
			}
			set
			{
				if ((this._SDT_ReceiptDate != value))
				{
					this._SDT_ReceiptDate = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_DepositSlipName", DbType="VarChar(50)")]
		public string VC_DepositSlipName
		{
			get
			{
				return this._VC_DepositSlipName;
			}
			set
			{
				if ((this._VC_DepositSlipName != value))
				{
					this._VC_DepositSlipName = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_UserID", DbType="VarChar(50)")]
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
					this._VC_UserID = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_PayerType", DbType="VarChar(20)")]
		public string VC_PayerType
		{
			get
			{
				return this._VC_PayerType;
			}
			set
			{
				if ((this._VC_PayerType != value))
				{
					this._VC_PayerType = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_VC_ChartNo", DbType="VarChar(30)")]
		public string VC_ChartNo
		{
			get
			{
				return this._VC_ChartNo;
			}
			set
			{
				if ((this._VC_ChartNo != value))
				{
					this._VC_ChartNo = value;
				}
			}
		}

		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_DebitAmount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> DebitAmount
		{
			get
			{
				return this._DebitAmount;
			}
			set
			{
				if ((this._DebitAmount != value))
				{
					this._DebitAmount = value;
				}
			}
		}
	}
}
#pragma warning restore 1591
