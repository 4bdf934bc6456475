/*
 * Maps each row of the dbo.tbl_Transactions table to one tbl_Transaction object for LINQ to SQL,
 * with one private field and one public property per column. When rows are read, a DataContext
 * writes the fields directly through each column's Storage name, so loading raises no change
 * events; application code writes through the property setters instead. Every setter first skips a
 * value equal to the current one, then calls the partial Changing hook, raises PropertyChanging,
 * stores the value, raises PropertyChanged with the property name and calls the partial Changed
 * hook, in that order. The PropertyChanging notification comes before the field is overwritten,
 * which lets a change-tracking listener record the row's values before its first edit and later
 * submit only what differs.
 */
namespace ERAReader.DAL.DataAccess
{
	using System.Data.Linq;
	using System.Data.Linq.Mapping;
	using System.Data;
	using System.Linq.Expressions;
	using System.ComponentModel;
	using System;

	[global::System.Data.Linq.Mapping.TableAttribute(Name="dbo.tbl_Transactions")]
	public partial class tbl_Transaction : INotifyPropertyChanging, INotifyPropertyChanged
	{
		
		/// <summary>
		/// One instance shared by every tbl_Transaction and every property, so each
		/// PropertyChanging event carries an empty PropertyName. A listener learns that some column
		/// of this row is about to change, but not which one. Reusing one object avoids an
		/// allocation on every set.
		/// </summary>
		private static PropertyChangingEventArgs emptyChangingEventArgs = new PropertyChangingEventArgs(String.Empty);
		
		/// <summary>
		/// Backing field for the identity key. A freshly constructed object holds 0 here until the
		/// row is inserted and the database-generated value is read back into this field.
		/// </summary>
		private decimal _TransactionID;
		
		/// <summary>
		/// Nullable, so null (a NULL column) and 0 are different states, and the setter counts a
		/// move between them as a change.
		/// </summary>
		private System.Nullable<decimal> _PatientID;
		
		private System.Nullable<decimal> _ClientID;
		
		private System.Nullable<decimal> _Case_Number;
		
		/// <summary>
		/// Not nullable although the database does not generate it, so a new object starts at 0,
		/// and 0 is what an insert writes unless the property is set first.
		/// </summary>
		private decimal _Entry_Number;
		
		private System.Nullable<decimal> _Claim_Number;
		
		/// <summary>
		/// Nullable DateTime: null stands for a NULL column, and default(DateTime) is a real value
		/// distinct from it.
		/// </summary>
		private System.Nullable<System.DateTime> _Date_From;
		
		private System.Nullable<System.DateTime> _Date_To;
		
		/// <summary>
		/// Reference-typed, so the field starts as null for a new object; null and an empty string
		/// are different values both here and in the setter's comparison.
		/// </summary>
		private string _Document_Number;
		
		private string _Description;
		
		private System.Nullable<decimal> _Attending_Provider;
		
		private string _Procedure_Code;
		
		private string _Transaction_Type;
		
		private string _Insurance_Category;
		
		private string _Modifier_1;
		
		private string _Modifier_2;
		
		private string _Modifier_3;
		
		private string _Modifier_4;
		
		private string _Place_of_Service;
		
		private string _Type_of_Service;
		
		private System.Nullable<decimal> _Visit_Number;
		
		private System.Nullable<decimal> _Visit_Total_in_Series;
		
		private string _Visit_Series_ID;
		
		private System.Nullable<decimal> _Units;
		
		private System.Nullable<decimal> _Minutes;
		
		private System.Nullable<decimal> _Amount;
		
		private string _Price_Indicator;
		
		/// <summary>
		/// Nullable bool, giving three states for a Bit column: null, false and true. Code that
		/// only checks for true treats null and false alike.
		/// </summary>
		private System.Nullable<bool> _Diagnosis_1;
		
		private System.Nullable<bool> _Diagnosis_2;
		
		private System.Nullable<bool> _Diagnosis_3;
		
		private System.Nullable<bool> _Diagnosis_4;
		
		private System.Nullable<bool> _Claim_Item_Rejected;
		
		private System.Nullable<bool> _Accept_Assignment_1;
		
		private System.Nullable<bool> _Accept_Assignment_2;
		
		private System.Nullable<bool> _Accept_Assignment_3;
		
		private System.Nullable<System.DateTime> _Date_Created;
		
		private System.Nullable<System.DateTime> _Date_of_First_Statement;
		
		private System.Nullable<System.DateTime> _Date_of_Second_Statement;
		
		private System.Nullable<System.DateTime> _Date_of_Last_Statement;
		
		private System.Nullable<bool> _Billed_to_Insured_1;
		
		private System.Nullable<bool> _Billed_to_Insured_2;
		
		private System.Nullable<bool> _Billed_to_Insured_3;
		
		private System.Nullable<bool> _Guarantor_Paid;
		
		private System.Nullable<bool> _Insurance_1_Paid;
		
		private System.Nullable<bool> _Insurance_2_Paid;
		
		private System.Nullable<bool> _Insurance_3_Paid;
		
		private System.Nullable<decimal> _Guarantor_Amount_Paid;
		
		private System.Nullable<decimal> _Insurance_1_Amount_Paid;
		
		private System.Nullable<decimal> _Insurance_2_Amount_Paid;
		
		private System.Nullable<decimal> _Insurance_3_Amount_Paid;
		
		private System.Nullable<bool> _Guarantor_Responsible;
		
		private System.Nullable<bool> _Insurance_1_Responsible;
		
		private System.Nullable<bool> _Insurance_2_Responsible;
		
		private System.Nullable<bool> _Insurance_3_Responsible;
		
		private string _Who_Paid;
		
		private string _Documentation_Type;
		
		/// <summary>
		/// The only field backed by a VarChar(MAX) column, so its string length is not bounded by
		/// the mapping the way the other string fields are.
		/// </summary>
		private string _Documentation;
		
		private System.Nullable<bool> _Attorney_Paid;
		
		private System.Nullable<decimal> _Attorney_Amount_Paid;
		
		private System.Nullable<bool> _Attorney_Responsible;
		
		private System.Nullable<decimal> _Adjustment_Amount;
		
		private string _User_Code;
		
		private System.Nullable<decimal> _Allowed_Amount;
		
		private string _Diagnosis_Code_1;
		
		private string _Diagnosis_Code_2;
		
		private string _Diagnosis_Code_3;
		
		private string _Diagnosis_Code_4;
		
		/// <summary>
		/// Nullable int rather than decimal, matching an Int column; its range is that of a 32-bit
		/// signed integer.
		/// </summary>
		private System.Nullable<int> _CC_Entry_Number;
		
		private string _Tooth_Number;
		
		private string _Tooth_Surface;
		
		private string _Mouth_Quadrant;
		
		private System.Nullable<int> _Deposit_ID;
		
		private string _Check_Number;
		
		private System.Nullable<decimal> _Unapplied_Amount;
		
		private System.Nullable<System.DateTime> _Date_Modified;
		
		private string _Facility;
		
		private string _Procedure_Description;
		
		private string _Diagnosis_1_Description;
		
		private string _Diagnosis_2_Description;
		
		private string _Diagnosis_3_Description;
		
		private string _Diagnosis_4_Description;
		
		private System.Nullable<int> _Statement_Number;
		
		private string _Claim_Rejection_Code;
		
		private string _Copay_Status_Code;
		
		private string _Quantity_Qualifier;
		
		private System.Nullable<int> _Quantity;
		
		private System.Nullable<bool> _Copayment_Required;
		
		private System.Nullable<bool> _Copayment_Paid;
		
		private System.Nullable<decimal> _Copayment_Expected_Amount;
		
		private System.Nullable<decimal> _Copayment_Amount_Paid;
		
		private string _Primary_RunID;
		
		private string _Secondary_RunID;
		
		private string _Tertiary_RunID;
		
		private System.Nullable<bool> _Principal_Procedure;
		
		private string _Diagnosis_Code5;
		
		private string _Diagnosis_Code6;
		
		private string _Diagnosis_Code7;
		
		private string _Diagnosis_Code8;
		
		private System.Nullable<bool> _Diagnosis_5;
		
		private System.Nullable<bool> _Diagnosis_6;
		
		private System.Nullable<bool> _Diagnosis_7;
		
		private System.Nullable<bool> _Diagnosis_8;
		
		private string _UB04_Box49;
		
		private string _Diagnosis_5_Description;
		
		private string _Diagnosis_6_Description;
		
		private string _Diagnosis_7_Description;
		
		private string _Diagnosis_8_Description;
		
		private string _Diagnosis_Code1_POA;
		
		private string _Diagnosis_Code2_POA;
		
		private string _Diagnosis_Code3_POA;
		
		private string _Diagnosis_Code4_POA;
		
		private string _Diagnosis_Code5_POA;
		
		private string _Diagnosis_Code6_POA;
		
		private string _Diagnosis_Code7_POA;
		
		private string _Diagnosis_Code8_POA;
		
		private System.Nullable<bool> _Primary_UB_Not_Covered;
		
		private System.Nullable<bool> _Secondary_UB_Not_Covered;
		
		private System.Nullable<bool> _Tertiary_UB_Not_Covered;
		
		private string _Revenue_Code;
		
		private string _NDCCode;
		
		private System.Nullable<decimal> _NDCUnitPrice;
		
		/// <summary>
		/// The only double field, matching a Float column, so its values are binary floating point
		/// and equality on them is exact bit-for-bit comparison except for NaN.
		/// </summary>
		private System.Nullable<double> _NDCUnitCount;
		
		private string _NDCUnitMeasurement;
		
		private string _NDCPrescriptionNumber;
		
		private string _Diagnosis_Code9;
		
		private string _Diagnosis_Code10;
		
		private string _Diagnosis_Code11;
		
		private string _Diagnosis_Code12;
		
		private System.Nullable<bool> _Diagnosis_9;
		
		private System.Nullable<bool> _Diagnosis_10;
		
		private System.Nullable<bool> _Diagnosis_11;
		
		private System.Nullable<bool> _Diagnosis_12;
		
		private string _Diagnosis_9_Description;
		
		private string _Diagnosis_10_Description;
		
		private string _Diagnosis_11_Description;
		
		private string _Diagnosis_12_Description;
		
		private string _Diagnosis_Code9_POA;
		
		private string _Diagnosis_Code10_POA;
		
		private string _Diagnosis_Code11_POA;
		
		private string _Diagnosis_Code12_POA;
		
		private System.Nullable<decimal> _Purch_Svc_Amt;
		
		private string _NDCRefIDQualifier;
		
		private string _Immunization_Batch_Number;
		
		/// <summary>
		/// Nullable DateTime mapped like the other date fields; nothing in this class sets it on
		/// its own.
		/// </summary>
		private System.Nullable<System.DateTime> _MigrationDate;
		
		/// <summary>
		/// Non-nullable decimal, so it starts at 0 on a new object and can never hold null, unlike
		/// most of the amount fields above.
		/// </summary>
		private decimal _PaidByPatient;
		
		private System.Nullable<System.DateTime> _PaymentDate;

		/// <summary>
		/// Last backing field; its property is the last mapped column of the table.
		/// </summary>
		private string _ProviderCode;

		#region Extensibility Method Definitions
		/// <summary>
		/// LINQ to SQL's mapping looks up OnLoaded and OnValidate by name on the entity type;
		/// nothing in this class calls either of them directly.
		/// </summary>
		partial void OnLoaded();
		/// <summary>
		/// Receives the pending ChangeAction, so an implementation can tell an insert from an
		/// update or delete and react only to the one it cares about.
		/// </summary>
		partial void OnValidate(System.Data.Linq.ChangeAction action);
		/// <summary>
		/// Called once from the parameterless constructor, for objects created by application code
		/// and for objects built while loading rows.
		/// </summary>
		partial void OnCreated();
		/// <summary>
		/// Each Changing hook gets the proposed value while the field still holds the old one, so
		/// an implementation can compare the two. It cannot cancel the set except by throwing; an
		/// exception here stops the setter before any event is raised or the field is written.
		/// </summary>
		partial void OnTransactionIDChanging(decimal value);
		/// <summary>
		/// Changed hooks take no argument; an implementation reads the property to get the new
		/// value. They run after PropertyChanged listeners have already been notified.
		/// </summary>
		partial void OnTransactionIDChanged();
		/// <summary>
		/// Hooks for nullable columns receive a nullable value, so an implementation has to handle
		/// null as a possible new value.
		/// </summary>
		partial void OnPatientIDChanging(System.Nullable<decimal> value);
		partial void OnPatientIDChanged();
		partial void OnClientIDChanging(System.Nullable<decimal> value);
		partial void OnClientIDChanged();
		partial void OnCase_NumberChanging(System.Nullable<decimal> value);
		partial void OnCase_NumberChanged();
		partial void OnEntry_NumberChanging(decimal value);
		partial void OnEntry_NumberChanged();
		partial void OnClaim_NumberChanging(System.Nullable<decimal> value);
		partial void OnClaim_NumberChanged();
		partial void OnDate_FromChanging(System.Nullable<System.DateTime> value);
		partial void OnDate_FromChanged();
		partial void OnDate_ToChanging(System.Nullable<System.DateTime> value);
		partial void OnDate_ToChanged();
		/// <summary>
		/// String-column hooks may receive null, an empty string, or a string longer than the
		/// column allows, since no check happens before the hook runs.
		/// </summary>
		partial void OnDocument_NumberChanging(string value);
		partial void OnDocument_NumberChanged();
		partial void OnDescriptionChanging(string value);
		partial void OnDescriptionChanged();
		partial void OnAttending_ProviderChanging(System.Nullable<decimal> value);
		partial void OnAttending_ProviderChanged();
		partial void OnProcedure_CodeChanging(string value);
		partial void OnProcedure_CodeChanged();
		partial void OnTransaction_TypeChanging(string value);
		partial void OnTransaction_TypeChanged();
		partial void OnInsurance_CategoryChanging(string value);
		partial void OnInsurance_CategoryChanged();
		partial void OnModifier_1Changing(string value);
		partial void OnModifier_1Changed();
		partial void OnModifier_2Changing(string value);
		partial void OnModifier_2Changed();
		partial void OnModifier_3Changing(string value);
		partial void OnModifier_3Changed();
		partial void OnModifier_4Changing(string value);
		partial void OnModifier_4Changed();
		partial void OnPlace_of_ServiceChanging(string value);
		partial void OnPlace_of_ServiceChanged();
		partial void OnType_of_ServiceChanging(string value);
		partial void OnType_of_ServiceChanged();
		partial void OnVisit_NumberChanging(System.Nullable<decimal> value);
		partial void OnVisit_NumberChanged();
		partial void OnVisit_Total_in_SeriesChanging(System.Nullable<decimal> value);
		partial void OnVisit_Total_in_SeriesChanged();
		partial void OnVisit_Series_IDChanging(string value);
		partial void OnVisit_Series_IDChanged();
		partial void OnUnitsChanging(System.Nullable<decimal> value);
		partial void OnUnitsChanged();
		partial void OnMinutesChanging(System.Nullable<decimal> value);
		partial void OnMinutesChanged();
		partial void OnAmountChanging(System.Nullable<decimal> value);
		partial void OnAmountChanged();
		partial void OnPrice_IndicatorChanging(string value);
		partial void OnPrice_IndicatorChanged();
		partial void OnDiagnosis_1Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_1Changed();
		partial void OnDiagnosis_2Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_2Changed();
		partial void OnDiagnosis_3Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_3Changed();
		partial void OnDiagnosis_4Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_4Changed();
		partial void OnClaim_Item_RejectedChanging(System.Nullable<bool> value);
		partial void OnClaim_Item_RejectedChanged();
		partial void OnAccept_Assignment_1Changing(System.Nullable<bool> value);
		partial void OnAccept_Assignment_1Changed();
		partial void OnAccept_Assignment_2Changing(System.Nullable<bool> value);
		partial void OnAccept_Assignment_2Changed();
		partial void OnAccept_Assignment_3Changing(System.Nullable<bool> value);
		partial void OnAccept_Assignment_3Changed();
		partial void OnDate_CreatedChanging(System.Nullable<System.DateTime> value);
		partial void OnDate_CreatedChanged();
		partial void OnDate_of_First_StatementChanging(System.Nullable<System.DateTime> value);
		partial void OnDate_of_First_StatementChanged();
		partial void OnDate_of_Second_StatementChanging(System.Nullable<System.DateTime> value);
		partial void OnDate_of_Second_StatementChanged();
		partial void OnDate_of_Last_StatementChanging(System.Nullable<System.DateTime> value);
		partial void OnDate_of_Last_StatementChanged();
		partial void OnBilled_to_Insured_1Changing(System.Nullable<bool> value);
		partial void OnBilled_to_Insured_1Changed();
		partial void OnBilled_to_Insured_2Changing(System.Nullable<bool> value);
		partial void OnBilled_to_Insured_2Changed();
		partial void OnBilled_to_Insured_3Changing(System.Nullable<bool> value);
		partial void OnBilled_to_Insured_3Changed();
		partial void OnGuarantor_PaidChanging(System.Nullable<bool> value);
		partial void OnGuarantor_PaidChanged();
		partial void OnInsurance_1_PaidChanging(System.Nullable<bool> value);
		partial void OnInsurance_1_PaidChanged();
		partial void OnInsurance_2_PaidChanging(System.Nullable<bool> value);
		partial void OnInsurance_2_PaidChanged();
		partial void OnInsurance_3_PaidChanging(System.Nullable<bool> value);
		partial void OnInsurance_3_PaidChanged();
		partial void OnGuarantor_Amount_PaidChanging(System.Nullable<decimal> value);
		partial void OnGuarantor_Amount_PaidChanged();
		partial void OnInsurance_1_Amount_PaidChanging(System.Nullable<decimal> value);
		partial void OnInsurance_1_Amount_PaidChanged();
		partial void OnInsurance_2_Amount_PaidChanging(System.Nullable<decimal> value);
		partial void OnInsurance_2_Amount_PaidChanged();
		partial void OnInsurance_3_Amount_PaidChanging(System.Nullable<decimal> value);
		partial void OnInsurance_3_Amount_PaidChanged();
		partial void OnGuarantor_ResponsibleChanging(System.Nullable<bool> value);
		partial void OnGuarantor_ResponsibleChanged();
		partial void OnInsurance_1_ResponsibleChanging(System.Nullable<bool> value);
		partial void OnInsurance_1_ResponsibleChanged();
		partial void OnInsurance_2_ResponsibleChanging(System.Nullable<bool> value);
		partial void OnInsurance_2_ResponsibleChanged();
		partial void OnInsurance_3_ResponsibleChanging(System.Nullable<bool> value);
		partial void OnInsurance_3_ResponsibleChanged();
		partial void OnWho_PaidChanging(string value);
		partial void OnWho_PaidChanged();
		partial void OnDocumentation_TypeChanging(string value);
		partial void OnDocumentation_TypeChanged();
		partial void OnDocumentationChanging(string value);
		partial void OnDocumentationChanged();
		partial void OnAttorney_PaidChanging(System.Nullable<bool> value);
		partial void OnAttorney_PaidChanged();
		partial void OnAttorney_Amount_PaidChanging(System.Nullable<decimal> value);
		partial void OnAttorney_Amount_PaidChanged();
		partial void OnAttorney_ResponsibleChanging(System.Nullable<bool> value);
		partial void OnAttorney_ResponsibleChanged();
		partial void OnAdjustment_AmountChanging(System.Nullable<decimal> value);
		partial void OnAdjustment_AmountChanged();
		partial void OnUser_CodeChanging(string value);
		partial void OnUser_CodeChanged();
		partial void OnAllowed_AmountChanging(System.Nullable<decimal> value);
		partial void OnAllowed_AmountChanged();
		partial void OnDiagnosis_Code_1Changing(string value);
		partial void OnDiagnosis_Code_1Changed();
		partial void OnDiagnosis_Code_2Changing(string value);
		partial void OnDiagnosis_Code_2Changed();
		partial void OnDiagnosis_Code_3Changing(string value);
		partial void OnDiagnosis_Code_3Changed();
		partial void OnDiagnosis_Code_4Changing(string value);
		partial void OnDiagnosis_Code_4Changed();
		/// <summary>
		/// The Int-column hooks take int? rather than decimal?, following the field types, so a
		/// shared implementation across columns cannot assume one numeric type.
		/// </summary>
		partial void OnCC_Entry_NumberChanging(System.Nullable<int> value);
		partial void OnCC_Entry_NumberChanged();
		partial void OnTooth_NumberChanging(string value);
		partial void OnTooth_NumberChanged();
		partial void OnTooth_SurfaceChanging(string value);
		partial void OnTooth_SurfaceChanged();
		partial void OnMouth_QuadrantChanging(string value);
		partial void OnMouth_QuadrantChanged();
		partial void OnDeposit_IDChanging(System.Nullable<int> value);
		partial void OnDeposit_IDChanged();
		partial void OnCheck_NumberChanging(string value);
		partial void OnCheck_NumberChanged();
		partial void OnUnapplied_AmountChanging(System.Nullable<decimal> value);
		partial void OnUnapplied_AmountChanged();
		partial void OnDate_ModifiedChanging(System.Nullable<System.DateTime> value);
		partial void OnDate_ModifiedChanged();
		partial void OnFacilityChanging(string value);
		partial void OnFacilityChanged();
		partial void OnProcedure_DescriptionChanging(string value);
		partial void OnProcedure_DescriptionChanged();
		partial void OnDiagnosis_1_DescriptionChanging(string value);
		partial void OnDiagnosis_1_DescriptionChanged();
		partial void OnDiagnosis_2_DescriptionChanging(string value);
		partial void OnDiagnosis_2_DescriptionChanged();
		partial void OnDiagnosis_3_DescriptionChanging(string value);
		partial void OnDiagnosis_3_DescriptionChanged();
		partial void OnDiagnosis_4_DescriptionChanging(string value);
		partial void OnDiagnosis_4_DescriptionChanged();
		partial void OnStatement_NumberChanging(System.Nullable<int> value);
		partial void OnStatement_NumberChanged();
		partial void OnClaim_Rejection_CodeChanging(string value);
		partial void OnClaim_Rejection_CodeChanged();
		partial void OnCopay_Status_CodeChanging(string value);
		partial void OnCopay_Status_CodeChanged();
		partial void OnQuantity_QualifierChanging(string value);
		partial void OnQuantity_QualifierChanged();
		partial void OnQuantityChanging(System.Nullable<int> value);
		partial void OnQuantityChanged();
		partial void OnCopayment_RequiredChanging(System.Nullable<bool> value);
		partial void OnCopayment_RequiredChanged();
		partial void OnCopayment_PaidChanging(System.Nullable<bool> value);
		partial void OnCopayment_PaidChanged();
		partial void OnCopayment_Expected_AmountChanging(System.Nullable<decimal> value);
		partial void OnCopayment_Expected_AmountChanged();
		partial void OnCopayment_Amount_PaidChanging(System.Nullable<decimal> value);
		partial void OnCopayment_Amount_PaidChanged();
		partial void OnPrimary_RunIDChanging(string value);
		partial void OnPrimary_RunIDChanged();
		partial void OnSecondary_RunIDChanging(string value);
		partial void OnSecondary_RunIDChanged();
		partial void OnTertiary_RunIDChanging(string value);
		partial void OnTertiary_RunIDChanged();
		partial void OnPrincipal_ProcedureChanging(System.Nullable<bool> value);
		partial void OnPrincipal_ProcedureChanged();
		partial void OnDiagnosis_Code5Changing(string value);
		partial void OnDiagnosis_Code5Changed();
		partial void OnDiagnosis_Code6Changing(string value);
		partial void OnDiagnosis_Code6Changed();
		partial void OnDiagnosis_Code7Changing(string value);
		partial void OnDiagnosis_Code7Changed();
		partial void OnDiagnosis_Code8Changing(string value);
		partial void OnDiagnosis_Code8Changed();
		partial void OnDiagnosis_5Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_5Changed();
		partial void OnDiagnosis_6Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_6Changed();
		partial void OnDiagnosis_7Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_7Changed();
		partial void OnDiagnosis_8Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_8Changed();
		partial void OnUB04_Box49Changing(string value);
		partial void OnUB04_Box49Changed();
		partial void OnDiagnosis_5_DescriptionChanging(string value);
		partial void OnDiagnosis_5_DescriptionChanged();
		partial void OnDiagnosis_6_DescriptionChanging(string value);
		partial void OnDiagnosis_6_DescriptionChanged();
		partial void OnDiagnosis_7_DescriptionChanging(string value);
		partial void OnDiagnosis_7_DescriptionChanged();
		partial void OnDiagnosis_8_DescriptionChanging(string value);
		partial void OnDiagnosis_8_DescriptionChanged();
		partial void OnDiagnosis_Code1_POAChanging(string value);
		partial void OnDiagnosis_Code1_POAChanged();
		partial void OnDiagnosis_Code2_POAChanging(string value);
		partial void OnDiagnosis_Code2_POAChanged();
		partial void OnDiagnosis_Code3_POAChanging(string value);
		partial void OnDiagnosis_Code3_POAChanged();
		partial void OnDiagnosis_Code4_POAChanging(string value);
		partial void OnDiagnosis_Code4_POAChanged();
		partial void OnDiagnosis_Code5_POAChanging(string value);
		partial void OnDiagnosis_Code5_POAChanged();
		partial void OnDiagnosis_Code6_POAChanging(string value);
		partial void OnDiagnosis_Code6_POAChanged();
		partial void OnDiagnosis_Code7_POAChanging(string value);
		partial void OnDiagnosis_Code7_POAChanged();
		partial void OnDiagnosis_Code8_POAChanging(string value);
		partial void OnDiagnosis_Code8_POAChanged();
		partial void OnPrimary_UB_Not_CoveredChanging(System.Nullable<bool> value);
		partial void OnPrimary_UB_Not_CoveredChanged();
		partial void OnSecondary_UB_Not_CoveredChanging(System.Nullable<bool> value);
		partial void OnSecondary_UB_Not_CoveredChanged();
		partial void OnTertiary_UB_Not_CoveredChanging(System.Nullable<bool> value);
		partial void OnTertiary_UB_Not_CoveredChanged();
		partial void OnRevenue_CodeChanging(string value);
		partial void OnRevenue_CodeChanged();
		partial void OnNDCCodeChanging(string value);
		partial void OnNDCCodeChanged();
		partial void OnNDCUnitPriceChanging(System.Nullable<decimal> value);
		partial void OnNDCUnitPriceChanged();
		/// <summary>
		/// The only hook taking a double, which may be NaN or infinity because nothing before it
		/// filters such values.
		/// </summary>
		partial void OnNDCUnitCountChanging(System.Nullable<double> value);
		partial void OnNDCUnitCountChanged();
		partial void OnNDCUnitMeasurementChanging(string value);
		partial void OnNDCUnitMeasurementChanged();
		partial void OnNDCPrescriptionNumberChanging(string value);
		partial void OnNDCPrescriptionNumberChanged();
		partial void OnDiagnosis_Code9Changing(string value);
		partial void OnDiagnosis_Code9Changed();
		partial void OnDiagnosis_Code10Changing(string value);
		partial void OnDiagnosis_Code10Changed();
		partial void OnDiagnosis_Code11Changing(string value);
		partial void OnDiagnosis_Code11Changed();
		partial void OnDiagnosis_Code12Changing(string value);
		partial void OnDiagnosis_Code12Changed();
		partial void OnDiagnosis_9Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_9Changed();
		partial void OnDiagnosis_10Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_10Changed();
		partial void OnDiagnosis_11Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_11Changed();
		partial void OnDiagnosis_12Changing(System.Nullable<bool> value);
		partial void OnDiagnosis_12Changed();
		partial void OnDiagnosis_9_DescriptionChanging(string value);
		partial void OnDiagnosis_9_DescriptionChanged();
		partial void OnDiagnosis_10_DescriptionChanging(string value);
		partial void OnDiagnosis_10_DescriptionChanged();
		partial void OnDiagnosis_11_DescriptionChanging(string value);
		partial void OnDiagnosis_11_DescriptionChanged();
		partial void OnDiagnosis_12_DescriptionChanging(string value);
		partial void OnDiagnosis_12_DescriptionChanged();
		partial void OnDiagnosis_Code9_POAChanging(string value);
		partial void OnDiagnosis_Code9_POAChanged();
		partial void OnDiagnosis_Code10_POAChanging(string value);
		partial void OnDiagnosis_Code10_POAChanged();
		partial void OnDiagnosis_Code11_POAChanging(string value);
		partial void OnDiagnosis_Code11_POAChanged();
		partial void OnDiagnosis_Code12_POAChanging(string value);
		partial void OnDiagnosis_Code12_POAChanged();
		partial void OnPurch_Svc_AmtChanging(System.Nullable<decimal> value);
		partial void OnPurch_Svc_AmtChanged();
		partial void OnNDCRefIDQualifierChanging(string value);
		partial void OnNDCRefIDQualifierChanged();
		partial void OnImmunization_Batch_NumberChanging(string value);
		partial void OnImmunization_Batch_NumberChanged();
		partial void OnMigrationDateChanging(System.Nullable<System.DateTime> value);
		partial void OnMigrationDateChanged();
		/// <summary>
		/// Takes a plain decimal because PaidByPatient is not nullable, so this hook never receives
		/// null.
		/// </summary>
		partial void OnPaidByPatientChanging(decimal value);
		partial void OnPaidByPatientChanged();
		partial void OnPaymentDateChanging(System.Nullable<System.DateTime> value);
		partial void OnPaymentDateChanged();
		/// <summary>
		/// Last pair of hook declarations; in C# a partial method with no implementing declaration
		/// is dropped together with every call to it, including evaluation of its arguments.
		/// </summary>
		partial void OnProviderCodeChanging(string value);
		partial void OnProviderCodeChanged();
		#endregion
		
		/// <summary>
		/// Leaves every field at its default: null for the nullable and string fields, 0 for
		/// TransactionID, Entry_Number and PaidByPatient.
		/// </summary>
		public tbl_Transaction()
		{
			// When LINQ to SQL materializes a row it uses this constructor and writes the column
			// values afterwards, so an OnCreated implementation sees default values, not the
			// loaded ones.
			OnCreated();
		}
		
		/// <summary>
		/// Primary key generated by the database: inserts omit it, and AutoSync.OnInsert reads the
		/// new identity value back into _TransactionID after the insert. Because Storage names the
		/// field, that write-back bypasses the setter and raises no events. The key also identifies
		/// the row when LINQ to SQL builds update and delete statements.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_TransactionID", AutoSync=AutoSync.OnInsert, DbType="Decimal(18,0) NOT NULL IDENTITY", IsPrimaryKey=true, IsDbGenerated=true)]
		public decimal TransactionID
		{
			// Returns the stored field as is; reading never raises events and never queries the
			// database.
			get
			{
				return this._TransactionID;
			}
			// Assigning the key by hand on an object that is later inserted does not change what
			// the database generates, because the column is marked IsDbGenerated.
			set
			{
				// The equality guard makes repeated sets of the same value silent: setting 42 when
				// the field already holds 42 runs no hook, raises no event and leaves the row
				// unmarked as modified.
				if ((this._TransactionID != value))
				{
					// Hook first, then events, then storage: a Changing hook that throws leaves
					// both the field and every listener untouched.
					this.OnTransactionIDChanging(value);
					// Raised before the assignment so a listener can still observe the old value;
					// moving it below the next line would let a snapshot capture the new value
					// instead of the original.
					this.SendPropertyChanging();
					this._TransactionID = value;
					// The literal must match the property name exactly; listeners that bind by
					// name would miss updates if the property were renamed without this string.
					this.SendPropertyChanged("TransactionID");
					// Runs last, after the field holds the new value and PropertyChanged listeners
					// have returned.
					this.OnTransactionIDChanged();
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,0) holds whole numbers of up to 18 digits; a C# decimal with a fractional
		/// part or more digits has no exact place in this column.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PatientID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> PatientID
		{
			get
			{
				return this._PatientID;
			}
			set
			{
				// Nullable comparison: null versus null counts as equal, while null versus 0
				// counts as unequal, so setting 0 on a new object whose field is null raises both
				// events.
				if ((this._PatientID != value))
				{
					this.OnPatientIDChanging(value);
					this.SendPropertyChanging();
					this._PatientID = value;
					this.SendPropertyChanged("PatientID");
					this.OnPatientIDChanged();
				}
			}
		}
		
		/// <summary>
		/// Same column shape as PatientID; nothing in this class links the two values or checks one
		/// against the other.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ClientID", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> ClientID
		{
			get
			{
				return this._ClientID;
			}
			set
			{
				if ((this._ClientID != value))
				{
					this.OnClientIDChanging(value);
					this.SendPropertyChanging();
					this._ClientID = value;
					this.SendPropertyChanged("ClientID");
					this.OnClientIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Case_Number", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Case_Number
		{
			get
			{
				return this._Case_Number;
			}
			set
			{
				if ((this._Case_Number != value))
				{
					this.OnCase_NumberChanging(value);
					this.SendPropertyChanging();
					this._Case_Number = value;
					this.SendPropertyChanged("Case_Number");
					this.OnCase_NumberChanged();
				}
			}
		}
		
		/// <summary>
		/// Declared NOT NULL and mapped to a non-nullable decimal, so a database NULL is not
		/// expected here and the property can never be set to null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Entry_Number", DbType="Decimal(18,0) NOT NULL")]
		public decimal Entry_Number
		{
			get
			{
				return this._Entry_Number;
			}
			set
			{
				if ((this._Entry_Number != value))
				{
					this.OnEntry_NumberChanging(value);
					this.SendPropertyChanging();
					this._Entry_Number = value;
					this.SendPropertyChanged("Entry_Number");
					this.OnEntry_NumberChanged();
				}
			}
		}
		
		/// <summary>
		/// Nullable whole-number column like the other identifier-style decimals above; null is the
		/// state a new object starts in.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Number", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Claim_Number
		{
			get
			{
				return this._Claim_Number;
			}
			set
			{
				if ((this._Claim_Number != value))
				{
					this.OnClaim_NumberChanging(value);
					this.SendPropertyChanging();
					this._Claim_Number = value;
					this.SendPropertyChanged("Claim_Number");
					this.OnClaim_NumberChanged();
				}
			}
		}
		
		/// <summary>
		/// SQL Server DateTime has a narrower range and coarser precision than .NET DateTime, so
		/// DateTime.MinValue cannot be stored and a value reloaded after saving may differ in its
		/// last milliseconds.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_From", DbType="DateTime")]
		public System.Nullable<System.DateTime> Date_From
		{
			get
			{
				return this._Date_From;
			}
			set
			{
				// DateTime equality compares ticks only and ignores Kind, so replacing a Local
				// value with a Utc value of the same ticks is treated as no change and raises
				// nothing.
				if ((this._Date_From != value))
				{
					this.OnDate_FromChanging(value);
					this.SendPropertyChanging();
					this._Date_From = value;
					this.SendPropertyChanged("Date_From");
					this.OnDate_FromChanged();
				}
			}
		}
		
		/// <summary>
		/// Nothing in this setter compares the value with Date_From; either may be null, and
		/// neither order is enforced.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_To", DbType="DateTime")]
		public System.Nullable<System.DateTime> Date_To
		{
			get
			{
				return this._Date_To;
			}
			set
			{
				if ((this._Date_To != value))
				{
					this.OnDate_ToChanging(value);
					this.SendPropertyChanging();
					this._Date_To = value;
					this.SendPropertyChanged("Date_To");
					this.OnDate_ToChanged();
				}
			}
		}
		
		/// <summary>
		/// No length check happens in the setter: an 11-character string is stored in the field and
		/// sent on submit as is, and the VarChar(10) limit is met only when the database receives
		/// it.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Document_Number", DbType="VarChar(10)")]
		public string Document_Number
		{
			get
			{
				return this._Document_Number;
			}
			set
			{
				// String inequality here is ordinal and case-sensitive, so "a1" replacing "A1"
				// counts as a change even where a database collation would treat them as equal.
				if ((this._Document_Number != value))
				{
					this.OnDocument_NumberChanging(value);
					this.SendPropertyChanging();
					this._Document_Number = value;
					this.SendPropertyChanged("Document_Number");
					this.OnDocument_NumberChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar columns hold non-Unicode text, so characters outside the database's code page
		/// may not survive a round trip through this property.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Description", DbType="VarChar(50)")]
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
					this.OnDescriptionChanging(value);
					this.SendPropertyChanging();
					this._Description = value;
					this.SendPropertyChanged("Description");
					this.OnDescriptionChanged();
				}
			}
		}
		
		/// <summary>
		/// A decimal key-style column, unlike ProviderCode near the end, which is a VarChar(10);
		/// the two are not connected by anything in this class.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Attending_Provider", DbType="Decimal(18,0)")]
		public System.Nullable<decimal> Attending_Provider
		{
			get
			{
				return this._Attending_Provider;
			}
			set
			{
				if ((this._Attending_Provider != value))
				{
					this.OnAttending_ProviderChanging(value);
					this.SendPropertyChanging();
					this._Attending_Provider = value;
					this.SendPropertyChanged("Attending_Provider");
					this.OnAttending_ProviderChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Procedure_Code", DbType="VarChar(10)")]
		public string Procedure_Code
		{
			get
			{
				return this._Procedure_Code;
			}
			set
			{
				if ((this._Procedure_Code != value))
				{
					this.OnProcedure_CodeChanging(value);
					this.SendPropertyChanging();
					this._Procedure_Code = value;
					this.SendPropertyChanged("Procedure_Code");
					this.OnProcedure_CodeChanged();
				}
			}
		}
		
		/// <summary>
		/// The shortest free-text width among the codes here, VarChar(5), shared with
		/// Insurance_Category and Visit_Series_ID.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Transaction_Type", DbType="VarChar(5)")]
		public string Transaction_Type
		{
			get
			{
				return this._Transaction_Type;
			}
			set
			{
				if ((this._Transaction_Type != value))
				{
					this.OnTransaction_TypeChanging(value);
					this.SendPropertyChanging();
					this._Transaction_Type = value;
					this.SendPropertyChanged("Transaction_Type");
					this.OnTransaction_TypeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_Category", DbType="VarChar(5)")]
		public string Insurance_Category
		{
			get
			{
				return this._Insurance_Category;
			}
			set
			{
				if ((this._Insurance_Category != value))
				{
					this.OnInsurance_CategoryChanging(value);
					this.SendPropertyChanging();
					this._Insurance_Category = value;
					this.SendPropertyChanged("Insurance_Category");
					this.OnInsurance_CategoryChanged();
				}
			}
		}
		
		/// <summary>
		/// First of four independent modifier properties; each has its own field, hooks and change
		/// events, and nothing orders or deduplicates them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modifier_1", DbType="VarChar(10)")]
		public string Modifier_1
		{
			get
			{
				return this._Modifier_1;
			}
			set
			{
				if ((this._Modifier_1 != value))
				{
					this.OnModifier_1Changing(value);
					this.SendPropertyChanging();
					this._Modifier_1 = value;
					this.SendPropertyChanged("Modifier_1");
					this.OnModifier_1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modifier_2", DbType="VarChar(10)")]
		public string Modifier_2
		{
			get
			{
				return this._Modifier_2;
			}
			set
			{
				if ((this._Modifier_2 != value))
				{
					this.OnModifier_2Changing(value);
					this.SendPropertyChanging();
					this._Modifier_2 = value;
					this.SendPropertyChanged("Modifier_2");
					this.OnModifier_2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modifier_3", DbType="VarChar(10)")]
		public string Modifier_3
		{
			get
			{
				return this._Modifier_3;
			}
			set
			{
				if ((this._Modifier_3 != value))
				{
					this.OnModifier_3Changing(value);
					this.SendPropertyChanging();
					this._Modifier_3 = value;
					this.SendPropertyChanged("Modifier_3");
					this.OnModifier_3Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Modifier_4", DbType="VarChar(10)")]
		public string Modifier_4
		{
			get
			{
				return this._Modifier_4;
			}
			set
			{
				if ((this._Modifier_4 != value))
				{
					this.OnModifier_4Changing(value);
					this.SendPropertyChanging();
					this._Modifier_4 = value;
					this.SendPropertyChanged("Modifier_4");
					this.OnModifier_4Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Place_of_Service", DbType="VarChar(10)")]
		public string Place_of_Service
		{
			get
			{
				return this._Place_of_Service;
			}
			set
			{
				if ((this._Place_of_Service != value))
				{
					this.OnPlace_of_ServiceChanging(value);
					this.SendPropertyChanging();
					this._Place_of_Service = value;
					this.SendPropertyChanged("Place_of_Service");
					this.OnPlace_of_ServiceChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Type_of_Service", DbType="VarChar(10)")]
		public string Type_of_Service
		{
			get
			{
				return this._Type_of_Service;
			}
			set
			{
				if ((this._Type_of_Service != value))
				{
					this.OnType_of_ServiceChanging(value);
					this.SendPropertyChanging();
					this._Type_of_Service = value;
					this.SendPropertyChanged("Type_of_Service");
					this.OnType_of_ServiceChanged();
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,2) allows fractional values such as 3.5 here, even though the property is
		/// named like a count.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Visit_Number", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Visit_Number
		{
			get
			{
				return this._Visit_Number;
			}
			set
			{
				if ((this._Visit_Number != value))
				{
					this.OnVisit_NumberChanging(value);
					this.SendPropertyChanging();
					this._Visit_Number = value;
					this.SendPropertyChanged("Visit_Number");
					this.OnVisit_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Visit_Total_in_Series", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Visit_Total_in_Series
		{
			get
			{
				return this._Visit_Total_in_Series;
			}
			set
			{
				if ((this._Visit_Total_in_Series != value))
				{
					this.OnVisit_Total_in_SeriesChanging(value);
					this.SendPropertyChanging();
					this._Visit_Total_in_Series = value;
					this.SendPropertyChanged("Visit_Total_in_Series");
					this.OnVisit_Total_in_SeriesChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Visit_Series_ID", DbType="VarChar(5)")]
		public string Visit_Series_ID
		{
			get
			{
				return this._Visit_Series_ID;
			}
			set
			{
				if ((this._Visit_Series_ID != value))
				{
					this.OnVisit_Series_IDChanging(value);
					this.SendPropertyChanging();
					this._Visit_Series_ID = value;
					this.SendPropertyChanged("Visit_Series_ID");
					this.OnVisit_Series_IDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Units", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Units
		{
			get
			{
				return this._Units;
			}
			set
			{
				if ((this._Units != value))
				{
					this.OnUnitsChanging(value);
					this.SendPropertyChanging();
					this._Units = value;
					this.SendPropertyChanged("Units");
					this.OnUnitsChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Minutes", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Minutes
		{
			get
			{
				return this._Minutes;
			}
			set
			{
				if ((this._Minutes != value))
				{
					this.OnMinutesChanging(value);
					this.SendPropertyChanging();
					this._Minutes = value;
					this.SendPropertyChanged("Minutes");
					this.OnMinutesChanged();
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,2) leaves 16 digits before the point and two after; a value such as 1234.567
		/// does not keep its third decimal place once stored and reloaded.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Amount
		{
			get
			{
				return this._Amount;
			}
			set
			{
				// decimal equality ignores scale: setting 10.50 when the field holds 10.5 is
				// treated as equal, so no events are raised and the new scale is never stored.
				if ((this._Amount != value))
				{
					this.OnAmountChanging(value);
					this.SendPropertyChanging();
					this._Amount = value;
					this.SendPropertyChanged("Amount");
					this.OnAmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Price_Indicator", DbType="VarChar(10)")]
		public string Price_Indicator
		{
			get
			{
				return this._Price_Indicator;
			}
			set
			{
				if ((this._Price_Indicator != value))
				{
					this.OnPrice_IndicatorChanging(value);
					this.SendPropertyChanging();
					this._Price_Indicator = value;
					this.SendPropertyChanged("Price_Indicator");
					this.OnPrice_IndicatorChanged();
				}
			}
		}
		
		/// <summary>
		/// First of twelve Bit properties named Diagnosis_1 through Diagnosis_12, each independent
		/// of the matching diagnosis code string.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_1", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_1
		{
			get
			{
				return this._Diagnosis_1;
			}
			set
			{
				// Nullable bool comparison treats null and false as different, so changing null to
				// false raises both events and marks the row modified.
				if ((this._Diagnosis_1 != value))
				{
					this.OnDiagnosis_1Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_1 = value;
					this.SendPropertyChanged("Diagnosis_1");
					this.OnDiagnosis_1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_2", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_2
		{
			get
			{
				return this._Diagnosis_2;
			}
			set
			{
				if ((this._Diagnosis_2 != value))
				{
					this.OnDiagnosis_2Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_2 = value;
					this.SendPropertyChanged("Diagnosis_2");
					this.OnDiagnosis_2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_3", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_3
		{
			get
			{
				return this._Diagnosis_3;
			}
			set
			{
				if ((this._Diagnosis_3 != value))
				{
					this.OnDiagnosis_3Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_3 = value;
					this.SendPropertyChanged("Diagnosis_3");
					this.OnDiagnosis_3Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_4", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_4
		{
			get
			{
				return this._Diagnosis_4;
			}
			set
			{
				if ((this._Diagnosis_4 != value))
				{
					this.OnDiagnosis_4Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_4 = value;
					this.SendPropertyChanged("Diagnosis_4");
					this.OnDiagnosis_4Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Item_Rejected", DbType="Bit")]
		public System.Nullable<bool> Claim_Item_Rejected
		{
			get
			{
				return this._Claim_Item_Rejected;
			}
			set
			{
				if ((this._Claim_Item_Rejected != value))
				{
					this.OnClaim_Item_RejectedChanging(value);
					this.SendPropertyChanging();
					this._Claim_Item_Rejected = value;
					this.SendPropertyChanged("Claim_Item_Rejected");
					this.OnClaim_Item_RejectedChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Accept_Assignment_1", DbType="Bit")]
		public System.Nullable<bool> Accept_Assignment_1
		{
			get
			{
				return this._Accept_Assignment_1;
			}
			set
			{
				if ((this._Accept_Assignment_1 != value))
				{
					this.OnAccept_Assignment_1Changing(value);
					this.SendPropertyChanging();
					this._Accept_Assignment_1 = value;
					this.SendPropertyChanged("Accept_Assignment_1");
					this.OnAccept_Assignment_1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Accept_Assignment_2", DbType="Bit")]
		public System.Nullable<bool> Accept_Assignment_2
		{
			get
			{
				return this._Accept_Assignment_2;
			}
			set
			{
				if ((this._Accept_Assignment_2 != value))
				{
					this.OnAccept_Assignment_2Changing(value);
					this.SendPropertyChanging();
					this._Accept_Assignment_2 = value;
					this.SendPropertyChanged("Accept_Assignment_2");
					this.OnAccept_Assignment_2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Accept_Assignment_3", DbType="Bit")]
		public System.Nullable<bool> Accept_Assignment_3
		{
			get
			{
				return this._Accept_Assignment_3;
			}
			set
			{
				if ((this._Accept_Assignment_3 != value))
				{
					this.OnAccept_Assignment_3Changing(value);
					this.SendPropertyChanging();
					this._Accept_Assignment_3 = value;
					this.SendPropertyChanged("Accept_Assignment_3");
					this.OnAccept_Assignment_3Changed();
				}
			}
		}
		
		/// <summary>
		/// Nothing in this class fills the creation date; a new object keeps null unless the
		/// property is set before insert.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_Created", DbType="DateTime")]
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
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_of_First_Statement", DbType="DateTime")]
		public System.Nullable<System.DateTime> Date_of_First_Statement
		{
			get
			{
				return this._Date_of_First_Statement;
			}
			set
			{
				if ((this._Date_of_First_Statement != value))
				{
					this.OnDate_of_First_StatementChanging(value);
					this.SendPropertyChanging();
					this._Date_of_First_Statement = value;
					this.SendPropertyChanged("Date_of_First_Statement");
					this.OnDate_of_First_StatementChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_of_Second_Statement", DbType="DateTime")]
		public System.Nullable<System.DateTime> Date_of_Second_Statement
		{
			get
			{
				return this._Date_of_Second_Statement;
			}
			set
			{
				if ((this._Date_of_Second_Statement != value))
				{
					this.OnDate_of_Second_StatementChanging(value);
					this.SendPropertyChanging();
					this._Date_of_Second_Statement = value;
					this.SendPropertyChanged("Date_of_Second_Statement");
					this.OnDate_of_Second_StatementChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_of_Last_Statement", DbType="DateTime")]
		public System.Nullable<System.DateTime> Date_of_Last_Statement
		{
			get
			{
				return this._Date_of_Last_Statement;
			}
			set
			{
				if ((this._Date_of_Last_Statement != value))
				{
					this.OnDate_of_Last_StatementChanging(value);
					this.SendPropertyChanging();
					this._Date_of_Last_Statement = value;
					this.SendPropertyChanged("Date_of_Last_Statement");
					this.OnDate_of_Last_StatementChanged();
				}
			}
		}
		
		/// <summary>
		/// First of three parallel Bit flags numbered 1 to 3, a numbering also used by the
		/// Insurance_1 to Insurance_3 and Accept_Assignment groups.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Billed_to_Insured_1", DbType="Bit")]
		public System.Nullable<bool> Billed_to_Insured_1
		{
			get
			{
				return this._Billed_to_Insured_1;
			}
			set
			{
				if ((this._Billed_to_Insured_1 != value))
				{
					this.OnBilled_to_Insured_1Changing(value);
					this.SendPropertyChanging();
					this._Billed_to_Insured_1 = value;
					this.SendPropertyChanged("Billed_to_Insured_1");
					this.OnBilled_to_Insured_1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Billed_to_Insured_2", DbType="Bit")]
		public System.Nullable<bool> Billed_to_Insured_2
		{
			get
			{
				return this._Billed_to_Insured_2;
			}
			set
			{
				if ((this._Billed_to_Insured_2 != value))
				{
					this.OnBilled_to_Insured_2Changing(value);
					this.SendPropertyChanging();
					this._Billed_to_Insured_2 = value;
					this.SendPropertyChanged("Billed_to_Insured_2");
					this.OnBilled_to_Insured_2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Billed_to_Insured_3", DbType="Bit")]
		public System.Nullable<bool> Billed_to_Insured_3
		{
			get
			{
				return this._Billed_to_Insured_3;
			}
			set
			{
				if ((this._Billed_to_Insured_3 != value))
				{
					this.OnBilled_to_Insured_3Changing(value);
					this.SendPropertyChanging();
					this._Billed_to_Insured_3 = value;
					this.SendPropertyChanged("Billed_to_Insured_3");
					this.OnBilled_to_Insured_3Changed();
				}
			}
		}
		
		/// <summary>
		/// A flag kept separately from Guarantor_Amount_Paid; nothing here keeps the flag and the
		/// amount consistent with each other.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Guarantor_Paid", DbType="Bit")]
		public System.Nullable<bool> Guarantor_Paid
		{
			get
			{
				return this._Guarantor_Paid;
			}
			set
			{
				if ((this._Guarantor_Paid != value))
				{
					this.OnGuarantor_PaidChanging(value);
					this.SendPropertyChanging();
					this._Guarantor_Paid = value;
					this.SendPropertyChanged("Guarantor_Paid");
					this.OnGuarantor_PaidChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_1_Paid", DbType="Bit")]
		public System.Nullable<bool> Insurance_1_Paid
		{
			get
			{
				return this._Insurance_1_Paid;
			}
			set
			{
				if ((this._Insurance_1_Paid != value))
				{
					this.OnInsurance_1_PaidChanging(value);
					this.SendPropertyChanging();
					this._Insurance_1_Paid = value;
					this.SendPropertyChanged("Insurance_1_Paid");
					this.OnInsurance_1_PaidChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_2_Paid", DbType="Bit")]
		public System.Nullable<bool> Insurance_2_Paid
		{
			get
			{
				return this._Insurance_2_Paid;
			}
			set
			{
				if ((this._Insurance_2_Paid != value))
				{
					this.OnInsurance_2_PaidChanging(value);
					this.SendPropertyChanging();
					this._Insurance_2_Paid = value;
					this.SendPropertyChanged("Insurance_2_Paid");
					this.OnInsurance_2_PaidChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_3_Paid", DbType="Bit")]
		public System.Nullable<bool> Insurance_3_Paid
		{
			get
			{
				return this._Insurance_3_Paid;
			}
			set
			{
				if ((this._Insurance_3_Paid != value))
				{
					this.OnInsurance_3_PaidChanging(value);
					this.SendPropertyChanging();
					this._Insurance_3_Paid = value;
					this.SendPropertyChanged("Insurance_3_Paid");
					this.OnInsurance_3_PaidChanged();
				}
			}
		}
		
		/// <summary>
		/// Nullable two-place amount; null and 0 are distinct, so code summing these amounts has to
		/// decide how null counts.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Guarantor_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Guarantor_Amount_Paid
		{
			get
			{
				return this._Guarantor_Amount_Paid;
			}
			set
			{
				if ((this._Guarantor_Amount_Paid != value))
				{
					this.OnGuarantor_Amount_PaidChanging(value);
					this.SendPropertyChanging();
					this._Guarantor_Amount_Paid = value;
					this.SendPropertyChanged("Guarantor_Amount_Paid");
					this.OnGuarantor_Amount_PaidChanged();
				}
			}
		}
		
		/// <summary>
		/// Paired by number with Insurance_1_Paid and Insurance_1_Responsible, though each of the
		/// three is set and tracked on its own.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_1_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Insurance_1_Amount_Paid
		{
			get
			{
				return this._Insurance_1_Amount_Paid;
			}
			set
			{
				if ((this._Insurance_1_Amount_Paid != value))
				{
					this.OnInsurance_1_Amount_PaidChanging(value);
					this.SendPropertyChanging();
					this._Insurance_1_Amount_Paid = value;
					this.SendPropertyChanged("Insurance_1_Amount_Paid");
					this.OnInsurance_1_Amount_PaidChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_2_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Insurance_2_Amount_Paid
		{
			get
			{
				return this._Insurance_2_Amount_Paid;
			}
			set
			{
				if ((this._Insurance_2_Amount_Paid != value))
				{
					this.OnInsurance_2_Amount_PaidChanging(value);
					this.SendPropertyChanging();
					this._Insurance_2_Amount_Paid = value;
					this.SendPropertyChanged("Insurance_2_Amount_Paid");
					this.OnInsurance_2_Amount_PaidChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_3_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Insurance_3_Amount_Paid
		{
			get
			{
				return this._Insurance_3_Amount_Paid;
			}
			set
			{
				if ((this._Insurance_3_Amount_Paid != value))
				{
					this.OnInsurance_3_Amount_PaidChanging(value);
					this.SendPropertyChanging();
					this._Insurance_3_Amount_Paid = value;
					this.SendPropertyChanged("Insurance_3_Amount_Paid");
					this.OnInsurance_3_Amount_PaidChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Guarantor_Responsible", DbType="Bit")]
		public System.Nullable<bool> Guarantor_Responsible
		{
			get
			{
				return this._Guarantor_Responsible;
			}
			set
			{
				if ((this._Guarantor_Responsible != value))
				{
					this.OnGuarantor_ResponsibleChanging(value);
					this.SendPropertyChanging();
					this._Guarantor_Responsible = value;
					this.SendPropertyChanged("Guarantor_Responsible");
					this.OnGuarantor_ResponsibleChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_1_Responsible", DbType="Bit")]
		public System.Nullable<bool> Insurance_1_Responsible
		{
			get
			{
				return this._Insurance_1_Responsible;
			}
			set
			{
				if ((this._Insurance_1_Responsible != value))
				{
					this.OnInsurance_1_ResponsibleChanging(value);
					this.SendPropertyChanging();
					this._Insurance_1_Responsible = value;
					this.SendPropertyChanged("Insurance_1_Responsible");
					this.OnInsurance_1_ResponsibleChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_2_Responsible", DbType="Bit")]
		public System.Nullable<bool> Insurance_2_Responsible
		{
			get
			{
				return this._Insurance_2_Responsible;
			}
			set
			{
				if ((this._Insurance_2_Responsible != value))
				{
					this.OnInsurance_2_ResponsibleChanging(value);
					this.SendPropertyChanging();
					this._Insurance_2_Responsible = value;
					this.SendPropertyChanged("Insurance_2_Responsible");
					this.OnInsurance_2_ResponsibleChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Insurance_3_Responsible", DbType="Bit")]
		public System.Nullable<bool> Insurance_3_Responsible
		{
			get
			{
				return this._Insurance_3_Responsible;
			}
			set
			{
				if ((this._Insurance_3_Responsible != value))
				{
					this.OnInsurance_3_ResponsibleChanging(value);
					this.SendPropertyChanging();
					this._Insurance_3_Responsible = value;
					this.SendPropertyChanged("Insurance_3_Responsible");
					this.OnInsurance_3_ResponsibleChanged();
				}
			}
		}
		
		/// <summary>
		/// A VarChar(10) text value kept alongside the Bit paid flags; nothing in this class
		/// derives it from them or checks it against them.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Who_Paid", DbType="VarChar(10)")]
		public string Who_Paid
		{
			get
			{
				return this._Who_Paid;
			}
			set
			{
				if ((this._Who_Paid != value))
				{
					this.OnWho_PaidChanging(value);
					this.SendPropertyChanging();
					this._Who_Paid = value;
					this.SendPropertyChanged("Who_Paid");
					this.OnWho_PaidChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Documentation_Type", DbType="VarChar(10)")]
		public string Documentation_Type
		{
			get
			{
				return this._Documentation_Type;
			}
			set
			{
				if ((this._Documentation_Type != value))
				{
					this.OnDocumentation_TypeChanging(value);
					this.SendPropertyChanging();
					this._Documentation_Type = value;
					this.SendPropertyChanged("Documentation_Type");
					this.OnDocumentation_TypeChanged();
				}
			}
		}
		
		/// <summary>
		/// The only VarChar(MAX) column, so long text fits; note that every set compares the full
		/// old and new strings before deciding whether anything changed.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Documentation", DbType="VarChar(MAX)")]
		public string Documentation
		{
			get
			{
				return this._Documentation;
			}
			set
			{
				// For two long strings of equal length, the != check walks their contents, so
				// repeatedly setting a large unchanged document costs a full comparison each time.
				if ((this._Documentation != value))
				{
					this.OnDocumentationChanging(value);
					this.SendPropertyChanging();
					this._Documentation = value;
					this.SendPropertyChanged("Documentation");
					this.OnDocumentationChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Attorney_Paid", DbType="Bit")]
		public System.Nullable<bool> Attorney_Paid
		{
			get
			{
				return this._Attorney_Paid;
			}
			set
			{
				if ((this._Attorney_Paid != value))
				{
					this.OnAttorney_PaidChanging(value);
					this.SendPropertyChanging();
					this._Attorney_Paid = value;
					this.SendPropertyChanged("Attorney_Paid");
					this.OnAttorney_PaidChanged();
				}
			}
		}
		
		/// <summary>
		/// Follows the same paid, amount and responsible triple used for the guarantor and each
		/// insurance level.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Attorney_Amount_Paid", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Attorney_Amount_Paid
		{
			get
			{
				return this._Attorney_Amount_Paid;
			}
			set
			{
				if ((this._Attorney_Amount_Paid != value))
				{
					this.OnAttorney_Amount_PaidChanging(value);
					this.SendPropertyChanging();
					this._Attorney_Amount_Paid = value;
					this.SendPropertyChanged("Attorney_Amount_Paid");
					this.OnAttorney_Amount_PaidChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Attorney_Responsible", DbType="Bit")]
		public System.Nullable<bool> Attorney_Responsible
		{
			get
			{
				return this._Attorney_Responsible;
			}
			set
			{
				if ((this._Attorney_Responsible != value))
				{
					this.OnAttorney_ResponsibleChanging(value);
					this.SendPropertyChanging();
					this._Attorney_Responsible = value;
					this.SendPropertyChanged("Attorney_Responsible");
					this.OnAttorney_ResponsibleChanged();
				}
			}
		}
		
		/// <summary>
		/// Nothing restricts the sign, so negative and positive amounts both pass through the
		/// setter unchanged.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Adjustment_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Adjustment_Amount
		{
			get
			{
				return this._Adjustment_Amount;
			}
			set
			{
				if ((this._Adjustment_Amount != value))
				{
					this.OnAdjustment_AmountChanging(value);
					this.SendPropertyChanging();
					this._Adjustment_Amount = value;
					this.SendPropertyChanged("Adjustment_Amount");
					this.OnAdjustment_AmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_User_Code", DbType="VarChar(10)")]
		public string User_Code
		{
			get
			{
				return this._User_Code;
			}
			set
			{
				if ((this._User_Code != value))
				{
					this.OnUser_CodeChanging(value);
					this.SendPropertyChanging();
					this._User_Code = value;
					this.SendPropertyChanged("User_Code");
					this.OnUser_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Allowed_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Allowed_Amount
		{
			get
			{
				return this._Allowed_Amount;
			}
			set
			{
				if ((this._Allowed_Amount != value))
				{
					this.OnAllowed_AmountChanging(value);
					this.SendPropertyChanging();
					this._Allowed_Amount = value;
					this.SendPropertyChanged("Allowed_Amount");
					this.OnAllowed_AmountChanged();
				}
			}
		}
		
		/// <summary>
		/// Diagnosis codes 1 to 4 are named with an underscore before the number, codes 5 to 12
		/// without, so code that refers to these properties by string must use the exact names.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code_1", DbType="VarChar(10)")]
		public string Diagnosis_Code_1
		{
			get
			{
				return this._Diagnosis_Code_1;
			}
			set
			{
				if ((this._Diagnosis_Code_1 != value))
				{
					this.OnDiagnosis_Code_1Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code_1 = value;
					this.SendPropertyChanged("Diagnosis_Code_1");
					this.OnDiagnosis_Code_1Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code_2", DbType="VarChar(10)")]
		public string Diagnosis_Code_2
		{
			get
			{
				return this._Diagnosis_Code_2;
			}
			set
			{
				if ((this._Diagnosis_Code_2 != value))
				{
					this.OnDiagnosis_Code_2Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code_2 = value;
					this.SendPropertyChanged("Diagnosis_Code_2");
					this.OnDiagnosis_Code_2Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code_3", DbType="VarChar(10)")]
		public string Diagnosis_Code_3
		{
			get
			{
				return this._Diagnosis_Code_3;
			}
			set
			{
				if ((this._Diagnosis_Code_3 != value))
				{
					this.OnDiagnosis_Code_3Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code_3 = value;
					this.SendPropertyChanged("Diagnosis_Code_3");
					this.OnDiagnosis_Code_3Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code_4", DbType="VarChar(10)")]
		public string Diagnosis_Code_4
		{
			get
			{
				return this._Diagnosis_Code_4;
			}
			set
			{
				if ((this._Diagnosis_Code_4 != value))
				{
					this.OnDiagnosis_Code_4Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code_4 = value;
					this.SendPropertyChanged("Diagnosis_Code_4");
					this.OnDiagnosis_Code_4Changed();
				}
			}
		}
		
		/// <summary>
		/// Int column mapped to int?, so values beyond a 32-bit signed range cannot be represented
		/// at all.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_CC_Entry_Number", DbType="Int")]
		public System.Nullable<int> CC_Entry_Number
		{
			get
			{
				return this._CC_Entry_Number;
			}
			set
			{
				if ((this._CC_Entry_Number != value))
				{
					this.OnCC_Entry_NumberChanging(value);
					this.SendPropertyChanging();
					this._CC_Entry_Number = value;
					this.SendPropertyChanged("CC_Entry_Number");
					this.OnCC_Entry_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tooth_Number", DbType="VarChar(10)")]
		public string Tooth_Number
		{
			get
			{
				return this._Tooth_Number;
			}
			set
			{
				if ((this._Tooth_Number != value))
				{
					this.OnTooth_NumberChanging(value);
					this.SendPropertyChanging();
					this._Tooth_Number = value;
					this.SendPropertyChanged("Tooth_Number");
					this.OnTooth_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tooth_Surface", DbType="VarChar(10)")]
		public string Tooth_Surface
		{
			get
			{
				return this._Tooth_Surface;
			}
			set
			{
				if ((this._Tooth_Surface != value))
				{
					this.OnTooth_SurfaceChanging(value);
					this.SendPropertyChanging();
					this._Tooth_Surface = value;
					this.SendPropertyChanged("Tooth_Surface");
					this.OnTooth_SurfaceChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar(20), wider than the neighbouring tooth fields, which are VarChar(10).
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Mouth_Quadrant", DbType="VarChar(20)")]
		public string Mouth_Quadrant
		{
			get
			{
				return this._Mouth_Quadrant;
			}
			set
			{
				if ((this._Mouth_Quadrant != value))
				{
					this.OnMouth_QuadrantChanging(value);
					this.SendPropertyChanging();
					this._Mouth_Quadrant = value;
					this.SendPropertyChanged("Mouth_Quadrant");
					this.OnMouth_QuadrantChanged();
				}
			}
		}
		
		/// <summary>
		/// Nullable Int; no relation to any other table is declared in this class, so no navigation
		/// property accompanies it.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Deposit_ID", DbType="Int")]
		public System.Nullable<int> Deposit_ID
		{
			get
			{
				return this._Deposit_ID;
			}
			set
			{
				if ((this._Deposit_ID != value))
				{
					this.OnDeposit_IDChanging(value);
					this.SendPropertyChanging();
					this._Deposit_ID = value;
					this.SendPropertyChanged("Deposit_ID");
					this.OnDeposit_IDChanged();
				}
			}
		}
		
		/// <summary>
		/// Held as a string rather than a number, so leading zeros and letters are kept exactly as
		/// set.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Check_Number", DbType="VarChar(20)")]
		public string Check_Number
		{
			get
			{
				return this._Check_Number;
			}
			set
			{
				if ((this._Check_Number != value))
				{
					this.OnCheck_NumberChanging(value);
					this.SendPropertyChanging();
					this._Check_Number = value;
					this.SendPropertyChanged("Check_Number");
					this.OnCheck_NumberChanged();
				}
			}
		}
		
		/// <summary>
		/// Another nullable two-place amount; nothing here relates it to Amount or the paid
		/// amounts.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Unapplied_Amount", DbType="Decimal(18,2)")]
		public System.Nullable<decimal> Unapplied_Amount
		{
			get
			{
				return this._Unapplied_Amount;
			}
			set
			{
				if ((this._Unapplied_Amount != value))
				{
					this.OnUnapplied_AmountChanging(value);
					this.SendPropertyChanging();
					this._Unapplied_Amount = value;
					this.SendPropertyChanged("Unapplied_Amount");
					this.OnUnapplied_AmountChanged();
				}
			}
		}
		
		/// <summary>
		/// The setters in this class do not touch this date, so it changes only when some code sets
		/// it explicitly.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Date_Modified", DbType="DateTime")]
		public System.Nullable<System.DateTime> Date_Modified
		{
			get
			{
				return this._Date_Modified;
			}
			set
			{
				if ((this._Date_Modified != value))
				{
					this.OnDate_ModifiedChanging(value);
					this.SendPropertyChanging();
					this._Date_Modified = value;
					this.SendPropertyChanged("Date_Modified");
					this.OnDate_ModifiedChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Facility", DbType="VarChar(10)")]
		public string Facility
		{
			get
			{
				return this._Facility;
			}
			set
			{
				if ((this._Facility != value))
				{
					this.OnFacilityChanging(value);
					this.SendPropertyChanging();
					this._Facility = value;
					this.SendPropertyChanged("Facility");
					this.OnFacilityChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar(100), twice the width of Description.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Procedure_Description", DbType="VarChar(100)")]
		public string Procedure_Description
		{
			get
			{
				return this._Procedure_Description;
			}
			set
			{
				if ((this._Procedure_Description != value))
				{
					this.OnProcedure_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Procedure_Description = value;
					this.SendPropertyChanged("Procedure_Description");
					this.OnProcedure_DescriptionChanged();
				}
			}
		}
		
		/// <summary>
		/// Descriptions 1 to 4 are VarChar(100) while descriptions 5 to 12 are VarChar(40), so a
		/// text that fits in slot 1 may exceed the limit if moved to slot 5.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_1_Description", DbType="VarChar(100)")]
		public string Diagnosis_1_Description
		{
			get
			{
				return this._Diagnosis_1_Description;
			}
			set
			{
				if ((this._Diagnosis_1_Description != value))
				{
					this.OnDiagnosis_1_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_1_Description = value;
					this.SendPropertyChanged("Diagnosis_1_Description");
					this.OnDiagnosis_1_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_2_Description", DbType="VarChar(100)")]
		public string Diagnosis_2_Description
		{
			get
			{
				return this._Diagnosis_2_Description;
			}
			set
			{
				if ((this._Diagnosis_2_Description != value))
				{
					this.OnDiagnosis_2_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_2_Description = value;
					this.SendPropertyChanged("Diagnosis_2_Description");
					this.OnDiagnosis_2_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_3_Description", DbType="VarChar(100)")]
		public string Diagnosis_3_Description
		{
			get
			{
				return this._Diagnosis_3_Description;
			}
			set
			{
				if ((this._Diagnosis_3_Description != value))
				{
					this.OnDiagnosis_3_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_3_Description = value;
					this.SendPropertyChanged("Diagnosis_3_Description");
					this.OnDiagnosis_3_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_4_Description", DbType="VarChar(100)")]
		public string Diagnosis_4_Description
		{
			get
			{
				return this._Diagnosis_4_Description;
			}
			set
			{
				if ((this._Diagnosis_4_Description != value))
				{
					this.OnDiagnosis_4_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_4_Description = value;
					this.SendPropertyChanged("Diagnosis_4_Description");
					this.OnDiagnosis_4_DescriptionChanged();
				}
			}
		}
		
		/// <summary>
		/// Nullable Int; the setter accepts any int including negative values.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Statement_Number", DbType="Int")]
		public System.Nullable<int> Statement_Number
		{
			get
			{
				return this._Statement_Number;
			}
			set
			{
				if ((this._Statement_Number != value))
				{
					this.OnStatement_NumberChanging(value);
					this.SendPropertyChanging();
					this._Statement_Number = value;
					this.SendPropertyChanged("Statement_Number");
					this.OnStatement_NumberChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Claim_Rejection_Code", DbType="VarChar(10)")]
		public string Claim_Rejection_Code
		{
			get
			{
				return this._Claim_Rejection_Code;
			}
			set
			{
				if ((this._Claim_Rejection_Code != value))
				{
					this.OnClaim_Rejection_CodeChanging(value);
					this.SendPropertyChanging();
					this._Claim_Rejection_Code = value;
					this.SendPropertyChanged("Claim_Rejection_Code");
					this.OnClaim_Rejection_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copay_Status_Code", DbType="VarChar(10)")]
		public string Copay_Status_Code
		{
			get
			{
				return this._Copay_Status_Code;
			}
			set
			{
				if ((this._Copay_Status_Code != value))
				{
					this.OnCopay_Status_CodeChanging(value);
					this.SendPropertyChanging();
					this._Copay_Status_Code = value;
					this.SendPropertyChanged("Copay_Status_Code");
					this.OnCopay_Status_CodeChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Quantity_Qualifier", DbType="VarChar(10)")]
		public string Quantity_Qualifier
		{
			get
			{
				return this._Quantity_Qualifier;
			}
			set
			{
				if ((this._Quantity_Qualifier != value))
				{
					this.OnQuantity_QualifierChanging(value);
					this.SendPropertyChanging();
					this._Quantity_Qualifier = value;
					this.SendPropertyChanged("Quantity_Qualifier");
					this.OnQuantity_QualifierChanged();
				}
			}
		}
		
		/// <summary>
		/// An Int quantity with no fractional part, unlike Units and Minutes, which are
		/// Decimal(18,2).
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Quantity", DbType="Int")]
		public System.Nullable<int> Quantity
		{
			get
			{
				return this._Quantity;
			}
			set
			{
				if ((this._Quantity != value))
				{
					this.OnQuantityChanging(value);
					this.SendPropertyChanging();
					this._Quantity = value;
					this.SendPropertyChanged("Quantity");
					this.OnQuantityChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Required", DbType="Bit")]
		public System.Nullable<bool> Copayment_Required
		{
			get
			{
				return this._Copayment_Required;
			}
			set
			{
				if ((this._Copayment_Required != value))
				{
					this.OnCopayment_RequiredChanging(value);
					this.SendPropertyChanging();
					this._Copayment_Required = value;
					this.SendPropertyChanged("Copayment_Required");
					this.OnCopayment_RequiredChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Paid", DbType="Bit")]
		public System.Nullable<bool> Copayment_Paid
		{
			get
			{
				return this._Copayment_Paid;
			}
			set
			{
				if ((this._Copayment_Paid != value))
				{
					this.OnCopayment_PaidChanging(value);
					this.SendPropertyChanging();
					this._Copayment_Paid = value;
					this.SendPropertyChanged("Copayment_Paid");
					this.OnCopayment_PaidChanged();
				}
			}
		}
		
		/// <summary>
		/// Decimal(22,4) keeps four decimal places and up to 18 digits before the point, a
		/// different scale from the two-place amounts elsewhere in the row.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Expected_Amount", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Copayment_Expected_Amount
		{
			get
			{
				return this._Copayment_Expected_Amount;
			}
			set
			{
				if ((this._Copayment_Expected_Amount != value))
				{
					this.OnCopayment_Expected_AmountChanging(value);
					this.SendPropertyChanging();
					this._Copayment_Expected_Amount = value;
					this.SendPropertyChanged("Copayment_Expected_Amount");
					this.OnCopayment_Expected_AmountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Copayment_Amount_Paid", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Copayment_Amount_Paid
		{
			get
			{
				return this._Copayment_Amount_Paid;
			}
			set
			{
				if ((this._Copayment_Amount_Paid != value))
				{
					this.OnCopayment_Amount_PaidChanging(value);
					this.SendPropertyChanging();
					this._Copayment_Amount_Paid = value;
					this.SendPropertyChanged("Copayment_Amount_Paid");
					this.OnCopayment_Amount_PaidChanged();
				}
			}
		}
		
		/// <summary>
		/// First of three VarChar(50) identifiers named Primary, Secondary and Tertiary, each
		/// tracked independently.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Primary_RunID", DbType="VarChar(50)")]
		public string Primary_RunID
		{
			get
			{
				return this._Primary_RunID;
			}
			set
			{
				if ((this._Primary_RunID != value))
				{
					this.OnPrimary_RunIDChanging(value);
					this.SendPropertyChanging();
					this._Primary_RunID = value;
					this.SendPropertyChanged("Primary_RunID");
					this.OnPrimary_RunIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Secondary_RunID", DbType="VarChar(50)")]
		public string Secondary_RunID
		{
			get
			{
				return this._Secondary_RunID;
			}
			set
			{
				if ((this._Secondary_RunID != value))
				{
					this.OnSecondary_RunIDChanging(value);
					this.SendPropertyChanging();
					this._Secondary_RunID = value;
					this.SendPropertyChanged("Secondary_RunID");
					this.OnSecondary_RunIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tertiary_RunID", DbType="VarChar(50)")]
		public string Tertiary_RunID
		{
			get
			{
				return this._Tertiary_RunID;
			}
			set
			{
				if ((this._Tertiary_RunID != value))
				{
					this.OnTertiary_RunIDChanging(value);
					this.SendPropertyChanging();
					this._Tertiary_RunID = value;
					this.SendPropertyChanged("Tertiary_RunID");
					this.OnTertiary_RunIDChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Principal_Procedure", DbType="Bit")]
		public System.Nullable<bool> Principal_Procedure
		{
			get
			{
				return this._Principal_Procedure;
			}
			set
			{
				if ((this._Principal_Procedure != value))
				{
					this.OnPrincipal_ProcedureChanging(value);
					this.SendPropertyChanging();
					this._Principal_Procedure = value;
					this.SendPropertyChanged("Principal_Procedure");
					this.OnPrincipal_ProcedureChanged();
				}
			}
		}
		
		/// <summary>
		/// Starts the unseparated naming pattern Diagnosis_Code5 through Diagnosis_Code12, which
		/// differs from Diagnosis_Code_1 through Diagnosis_Code_4.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code5", DbType="VarChar(10)")]
		public string Diagnosis_Code5
		{
			get
			{
				return this._Diagnosis_Code5;
			}
			set
			{
				if ((this._Diagnosis_Code5 != value))
				{
					this.OnDiagnosis_Code5Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code5 = value;
					this.SendPropertyChanged("Diagnosis_Code5");
					this.OnDiagnosis_Code5Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code6", DbType="VarChar(10)")]
		public string Diagnosis_Code6
		{
			get
			{
				return this._Diagnosis_Code6;
			}
			set
			{
				if ((this._Diagnosis_Code6 != value))
				{
					this.OnDiagnosis_Code6Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code6 = value;
					this.SendPropertyChanged("Diagnosis_Code6");
					this.OnDiagnosis_Code6Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code7", DbType="VarChar(10)")]
		public string Diagnosis_Code7
		{
			get
			{
				return this._Diagnosis_Code7;
			}
			set
			{
				if ((this._Diagnosis_Code7 != value))
				{
					this.OnDiagnosis_Code7Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code7 = value;
					this.SendPropertyChanged("Diagnosis_Code7");
					this.OnDiagnosis_Code7Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code8", DbType="VarChar(10)")]
		public string Diagnosis_Code8
		{
			get
			{
				return this._Diagnosis_Code8;
			}
			set
			{
				if ((this._Diagnosis_Code8 != value))
				{
					this.OnDiagnosis_Code8Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code8 = value;
					this.SendPropertyChanged("Diagnosis_Code8");
					this.OnDiagnosis_Code8Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_5", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_5
		{
			get
			{
				return this._Diagnosis_5;
			}
			set
			{
				if ((this._Diagnosis_5 != value))
				{
					this.OnDiagnosis_5Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_5 = value;
					this.SendPropertyChanged("Diagnosis_5");
					this.OnDiagnosis_5Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_6", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_6
		{
			get
			{
				return this._Diagnosis_6;
			}
			set
			{
				if ((this._Diagnosis_6 != value))
				{
					this.OnDiagnosis_6Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_6 = value;
					this.SendPropertyChanged("Diagnosis_6");
					this.OnDiagnosis_6Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_7", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_7
		{
			get
			{
				return this._Diagnosis_7;
			}
			set
			{
				if ((this._Diagnosis_7 != value))
				{
					this.OnDiagnosis_7Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_7 = value;
					this.SendPropertyChanged("Diagnosis_7");
					this.OnDiagnosis_7Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_8", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_8
		{
			get
			{
				return this._Diagnosis_8;
			}
			set
			{
				if ((this._Diagnosis_8 != value))
				{
					this.OnDiagnosis_8Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_8 = value;
					this.SendPropertyChanged("Diagnosis_8");
					this.OnDiagnosis_8Changed();
				}
			}
		}
		
		/// <summary>
		/// VarChar(2), one of the narrowest columns; longer strings are not rejected by the setter.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_UB04_Box49", DbType="VarChar(2)")]
		public string UB04_Box49
		{
			get
			{
				return this._UB04_Box49;
			}
			set
			{
				if ((this._UB04_Box49 != value))
				{
					this.OnUB04_Box49Changing(value);
					this.SendPropertyChanging();
					this._UB04_Box49 = value;
					this.SendPropertyChanged("UB04_Box49");
					this.OnUB04_Box49Changed();
				}
			}
		}
		
		/// <summary>
		/// VarChar(40), the width used for descriptions 5 through 12.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_5_Description", DbType="VarChar(40)")]
		public string Diagnosis_5_Description
		{
			get
			{
				return this._Diagnosis_5_Description;
			}
			set
			{
				if ((this._Diagnosis_5_Description != value))
				{
					this.OnDiagnosis_5_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_5_Description = value;
					this.SendPropertyChanged("Diagnosis_5_Description");
					this.OnDiagnosis_5_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_6_Description", DbType="VarChar(40)")]
		public string Diagnosis_6_Description
		{
			get
			{
				return this._Diagnosis_6_Description;
			}
			set
			{
				if ((this._Diagnosis_6_Description != value))
				{
					this.OnDiagnosis_6_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_6_Description = value;
					this.SendPropertyChanged("Diagnosis_6_Description");
					this.OnDiagnosis_6_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_7_Description", DbType="VarChar(40)")]
		public string Diagnosis_7_Description
		{
			get
			{
				return this._Diagnosis_7_Description;
			}
			set
			{
				if ((this._Diagnosis_7_Description != value))
				{
					this.OnDiagnosis_7_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_7_Description = value;
					this.SendPropertyChanged("Diagnosis_7_Description");
					this.OnDiagnosis_7_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_8_Description", DbType="VarChar(40)")]
		public string Diagnosis_8_Description
		{
			get
			{
				return this._Diagnosis_8_Description;
			}
			set
			{
				if ((this._Diagnosis_8_Description != value))
				{
					this.OnDiagnosis_8_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_8_Description = value;
					this.SendPropertyChanged("Diagnosis_8_Description");
					this.OnDiagnosis_8_DescriptionChanged();
				}
			}
		}
		
		/// <summary>
		/// A one-character column exposed as string rather than char, so null and empty are
		/// possible and longer strings reach the database unchecked.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code1_POA", DbType="VarChar(1)")]
		public string Diagnosis_Code1_POA
		{
			get
			{
				return this._Diagnosis_Code1_POA;
			}
			set
			{
				if ((this._Diagnosis_Code1_POA != value))
				{
					this.OnDiagnosis_Code1_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code1_POA = value;
					this.SendPropertyChanged("Diagnosis_Code1_POA");
					this.OnDiagnosis_Code1_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code2_POA", DbType="VarChar(1)")]
		public string Diagnosis_Code2_POA
		{
			get
			{
				return this._Diagnosis_Code2_POA;
			}
			set
			{
				if ((this._Diagnosis_Code2_POA != value))
				{
					this.OnDiagnosis_Code2_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code2_POA = value;
					this.SendPropertyChanged("Diagnosis_Code2_POA");
					this.OnDiagnosis_Code2_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code3_POA", DbType="VarChar(1)")]
		public string Diagnosis_Code3_POA
		{
			get
			{
				return this._Diagnosis_Code3_POA;
			}
			set
			{
				if ((this._Diagnosis_Code3_POA != value))
				{
					this.OnDiagnosis_Code3_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code3_POA = value;
					this.SendPropertyChanged("Diagnosis_Code3_POA");
					this.OnDiagnosis_Code3_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code4_POA", DbType="VarChar(1)")]
		public string Diagnosis_Code4_POA
		{
			get
			{
				return this._Diagnosis_Code4_POA;
			}
			set
			{
				if ((this._Diagnosis_Code4_POA != value))
				{
					this.OnDiagnosis_Code4_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code4_POA = value;
					this.SendPropertyChanged("Diagnosis_Code4_POA");
					this.OnDiagnosis_Code4_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code5_POA", DbType="VarChar(1)")]
		public string Diagnosis_Code5_POA
		{
			get
			{
				return this._Diagnosis_Code5_POA;
			}
			set
			{
				if ((this._Diagnosis_Code5_POA != value))
				{
					this.OnDiagnosis_Code5_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code5_POA = value;
					this.SendPropertyChanged("Diagnosis_Code5_POA");
					this.OnDiagnosis_Code5_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code6_POA", DbType="VarChar(1)")]
		public string Diagnosis_Code6_POA
		{
			get
			{
				return this._Diagnosis_Code6_POA;
			}
			set
			{
				if ((this._Diagnosis_Code6_POA != value))
				{
					this.OnDiagnosis_Code6_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code6_POA = value;
					this.SendPropertyChanged("Diagnosis_Code6_POA");
					this.OnDiagnosis_Code6_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code7_POA", DbType="VarChar(1)")]
		public string Diagnosis_Code7_POA
		{
			get
			{
				return this._Diagnosis_Code7_POA;
			}
			set
			{
				if ((this._Diagnosis_Code7_POA != value))
				{
					this.OnDiagnosis_Code7_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code7_POA = value;
					this.SendPropertyChanged("Diagnosis_Code7_POA");
					this.OnDiagnosis_Code7_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code8_POA", DbType="VarChar(1)")]
		public string Diagnosis_Code8_POA
		{
			get
			{
				return this._Diagnosis_Code8_POA;
			}
			set
			{
				if ((this._Diagnosis_Code8_POA != value))
				{
					this.OnDiagnosis_Code8_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code8_POA = value;
					this.SendPropertyChanged("Diagnosis_Code8_POA");
					this.OnDiagnosis_Code8_POAChanged();
				}
			}
		}
		
		/// <summary>
		/// Nullable Bit, one of three ordered flags with Secondary_UB_Not_Covered and
		/// Tertiary_UB_Not_Covered; nothing links their values.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Primary_UB_Not_Covered", DbType="Bit")]
		public System.Nullable<bool> Primary_UB_Not_Covered
		{
			get
			{
				return this._Primary_UB_Not_Covered;
			}
			set
			{
				if ((this._Primary_UB_Not_Covered != value))
				{
					this.OnPrimary_UB_Not_CoveredChanging(value);
					this.SendPropertyChanging();
					this._Primary_UB_Not_Covered = value;
					this.SendPropertyChanged("Primary_UB_Not_Covered");
					this.OnPrimary_UB_Not_CoveredChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Secondary_UB_Not_Covered", DbType="Bit")]
		public System.Nullable<bool> Secondary_UB_Not_Covered
		{
			get
			{
				return this._Secondary_UB_Not_Covered;
			}
			set
			{
				if ((this._Secondary_UB_Not_Covered != value))
				{
					this.OnSecondary_UB_Not_CoveredChanging(value);
					this.SendPropertyChanging();
					this._Secondary_UB_Not_Covered = value;
					this.SendPropertyChanged("Secondary_UB_Not_Covered");
					this.OnSecondary_UB_Not_CoveredChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Tertiary_UB_Not_Covered", DbType="Bit")]
		public System.Nullable<bool> Tertiary_UB_Not_Covered
		{
			get
			{
				return this._Tertiary_UB_Not_Covered;
			}
			set
			{
				if ((this._Tertiary_UB_Not_Covered != value))
				{
					this.OnTertiary_UB_Not_CoveredChanging(value);
					this.SendPropertyChanging();
					this._Tertiary_UB_Not_Covered = value;
					this.SendPropertyChanged("Tertiary_UB_Not_Covered");
					this.OnTertiary_UB_Not_CoveredChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar(10), stored and compared as text.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Revenue_Code", DbType="VarChar(10)")]
		public string Revenue_Code
		{
			get
			{
				return this._Revenue_Code;
			}
			set
			{
				if ((this._Revenue_Code != value))
				{
					this.OnRevenue_CodeChanging(value);
					this.SendPropertyChanging();
					this._Revenue_Code = value;
					this.SendPropertyChanged("Revenue_Code");
					this.OnRevenue_CodeChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar(50), the widest of the NDC-prefixed strings.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCCode", DbType="VarChar(50)")]
		public string NDCCode
		{
			get
			{
				return this._NDCCode;
			}
			set
			{
				if ((this._NDCCode != value))
				{
					this.OnNDCCodeChanging(value);
					this.SendPropertyChanging();
					this._NDCCode = value;
					this.SendPropertyChanged("NDCCode");
					this.OnNDCCodeChanged();
				}
			}
		}
		
		/// <summary>
		/// Four-place decimal like the copayment amounts, so a price such as 0.0125 is kept
		/// exactly.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCUnitPrice", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> NDCUnitPrice
		{
			get
			{
				return this._NDCUnitPrice;
			}
			set
			{
				if ((this._NDCUnitPrice != value))
				{
					this.OnNDCUnitPriceChanging(value);
					this.SendPropertyChanging();
					this._NDCUnitPrice = value;
					this.SendPropertyChanged("NDCUnitPrice");
					this.OnNDCUnitPriceChanged();
				}
			}
		}
		
		/// <summary>
		/// Float column as a nullable double; fractions such as 0.1 are not exact in binary, so a
		/// value read back may print with extra digits.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCUnitCount", DbType="Float")]
		public System.Nullable<double> NDCUnitCount
		{
			get
			{
				return this._NDCUnitCount;
			}
			set
			{
				// double comparison: NaN is unequal to everything including itself, so setting NaN
				// over NaN raises both events and marks the row modified on each set.
				if ((this._NDCUnitCount != value))
				{
					this.OnNDCUnitCountChanging(value);
					this.SendPropertyChanging();
					this._NDCUnitCount = value;
					this.SendPropertyChanged("NDCUnitCount");
					this.OnNDCUnitCountChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCUnitMeasurement", DbType="VarChar(5)")]
		public string NDCUnitMeasurement
		{
			get
			{
				return this._NDCUnitMeasurement;
			}
			set
			{
				if ((this._NDCUnitMeasurement != value))
				{
					this.OnNDCUnitMeasurementChanging(value);
					this.SendPropertyChanging();
					this._NDCUnitMeasurement = value;
					this.SendPropertyChanged("NDCUnitMeasurement");
					this.OnNDCUnitMeasurementChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar(30), held as text so leading zeros survive.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCPrescriptionNumber", DbType="VarChar(30)")]
		public string NDCPrescriptionNumber
		{
			get
			{
				return this._NDCPrescriptionNumber;
			}
			set
			{
				if ((this._NDCPrescriptionNumber != value))
				{
					this.OnNDCPrescriptionNumberChanging(value);
					this.SendPropertyChanging();
					this._NDCPrescriptionNumber = value;
					this.SendPropertyChanged("NDCPrescriptionNumber");
					this.OnNDCPrescriptionNumberChanged();
				}
			}
		}
		
		/// <summary>
		/// Codes 9 to 12 mirror 5 to 8 in naming and width, VarChar(10).
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code9", DbType="VarChar(10)")]
		public string Diagnosis_Code9
		{
			get
			{
				return this._Diagnosis_Code9;
			}
			set
			{
				if ((this._Diagnosis_Code9 != value))
				{
					this.OnDiagnosis_Code9Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code9 = value;
					this.SendPropertyChanged("Diagnosis_Code9");
					this.OnDiagnosis_Code9Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code10", DbType="VarChar(10)")]
		public string Diagnosis_Code10
		{
			get
			{
				return this._Diagnosis_Code10;
			}
			set
			{
				if ((this._Diagnosis_Code10 != value))
				{
					this.OnDiagnosis_Code10Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code10 = value;
					this.SendPropertyChanged("Diagnosis_Code10");
					this.OnDiagnosis_Code10Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code11", DbType="VarChar(10)")]
		public string Diagnosis_Code11
		{
			get
			{
				return this._Diagnosis_Code11;
			}
			set
			{
				if ((this._Diagnosis_Code11 != value))
				{
					this.OnDiagnosis_Code11Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code11 = value;
					this.SendPropertyChanged("Diagnosis_Code11");
					this.OnDiagnosis_Code11Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code12", DbType="VarChar(10)")]
		public string Diagnosis_Code12
		{
			get
			{
				return this._Diagnosis_Code12;
			}
			set
			{
				if ((this._Diagnosis_Code12 != value))
				{
					this.OnDiagnosis_Code12Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code12 = value;
					this.SendPropertyChanged("Diagnosis_Code12");
					this.OnDiagnosis_Code12Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_9", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_9
		{
			get
			{
				return this._Diagnosis_9;
			}
			set
			{
				if ((this._Diagnosis_9 != value))
				{
					this.OnDiagnosis_9Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_9 = value;
					this.SendPropertyChanged("Diagnosis_9");
					this.OnDiagnosis_9Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_10", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_10
		{
			get
			{
				return this._Diagnosis_10;
			}
			set
			{
				if ((this._Diagnosis_10 != value))
				{
					this.OnDiagnosis_10Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_10 = value;
					this.SendPropertyChanged("Diagnosis_10");
					this.OnDiagnosis_10Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_11", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_11
		{
			get
			{
				return this._Diagnosis_11;
			}
			set
			{
				if ((this._Diagnosis_11 != value))
				{
					this.OnDiagnosis_11Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_11 = value;
					this.SendPropertyChanged("Diagnosis_11");
					this.OnDiagnosis_11Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_12", DbType="Bit")]
		public System.Nullable<bool> Diagnosis_12
		{
			get
			{
				return this._Diagnosis_12;
			}
			set
			{
				if ((this._Diagnosis_12 != value))
				{
					this.OnDiagnosis_12Changing(value);
					this.SendPropertyChanging();
					this._Diagnosis_12 = value;
					this.SendPropertyChanged("Diagnosis_12");
					this.OnDiagnosis_12Changed();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_9_Description", DbType="VarChar(40)")]
		public string Diagnosis_9_Description
		{
			get
			{
				return this._Diagnosis_9_Description;
			}
			set
			{
				if ((this._Diagnosis_9_Description != value))
				{
					this.OnDiagnosis_9_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_9_Description = value;
					this.SendPropertyChanged("Diagnosis_9_Description");
					this.OnDiagnosis_9_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_10_Description", DbType="VarChar(40)")]
		public string Diagnosis_10_Description
		{
			get
			{
				return this._Diagnosis_10_Description;
			}
			set
			{
				if ((this._Diagnosis_10_Description != value))
				{
					this.OnDiagnosis_10_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_10_Description = value;
					this.SendPropertyChanged("Diagnosis_10_Description");
					this.OnDiagnosis_10_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_11_Description", DbType="VarChar(40)")]
		public string Diagnosis_11_Description
		{
			get
			{
				return this._Diagnosis_11_Description;
			}
			set
			{
				if ((this._Diagnosis_11_Description != value))
				{
					this.OnDiagnosis_11_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_11_Description = value;
					this.SendPropertyChanged("Diagnosis_11_Description");
					this.OnDiagnosis_11_DescriptionChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_12_Description", DbType="VarChar(40)")]
		public string Diagnosis_12_Description
		{
			get
			{
				return this._Diagnosis_12_Description;
			}
			set
			{
				if ((this._Diagnosis_12_Description != value))
				{
					this.OnDiagnosis_12_DescriptionChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_12_Description = value;
					this.SendPropertyChanged("Diagnosis_12_Description");
					this.OnDiagnosis_12_DescriptionChanged();
				}
			}
		}
		
		/// <summary>
		/// Present-on-admission slots 9 to 12 are VarChar(10), while slots 1 to 8 are VarChar(1),
		/// so the same value may fit one group and not the other.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code9_POA", DbType="VarChar(10)")]
		public string Diagnosis_Code9_POA
		{
			get
			{
				return this._Diagnosis_Code9_POA;
			}
			set
			{
				if ((this._Diagnosis_Code9_POA != value))
				{
					this.OnDiagnosis_Code9_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code9_POA = value;
					this.SendPropertyChanged("Diagnosis_Code9_POA");
					this.OnDiagnosis_Code9_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code10_POA", DbType="VarChar(10)")]
		public string Diagnosis_Code10_POA
		{
			get
			{
				return this._Diagnosis_Code10_POA;
			}
			set
			{
				if ((this._Diagnosis_Code10_POA != value))
				{
					this.OnDiagnosis_Code10_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code10_POA = value;
					this.SendPropertyChanged("Diagnosis_Code10_POA");
					this.OnDiagnosis_Code10_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code11_POA", DbType="VarChar(10)")]
		public string Diagnosis_Code11_POA
		{
			get
			{
				return this._Diagnosis_Code11_POA;
			}
			set
			{
				if ((this._Diagnosis_Code11_POA != value))
				{
					this.OnDiagnosis_Code11_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code11_POA = value;
					this.SendPropertyChanged("Diagnosis_Code11_POA");
					this.OnDiagnosis_Code11_POAChanged();
				}
			}
		}
		
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Diagnosis_Code12_POA", DbType="VarChar(10)")]
		public string Diagnosis_Code12_POA
		{
			get
			{
				return this._Diagnosis_Code12_POA;
			}
			set
			{
				if ((this._Diagnosis_Code12_POA != value))
				{
					this.OnDiagnosis_Code12_POAChanging(value);
					this.SendPropertyChanging();
					this._Diagnosis_Code12_POA = value;
					this.SendPropertyChanged("Diagnosis_Code12_POA");
					this.OnDiagnosis_Code12_POAChanged();
				}
			}
		}
		
		/// <summary>
		/// Four-place decimal amount; nullable, so null and 0 remain different.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Purch_Svc_Amt", DbType="Decimal(22,4)")]
		public System.Nullable<decimal> Purch_Svc_Amt
		{
			get
			{
				return this._Purch_Svc_Amt;
			}
			set
			{
				if ((this._Purch_Svc_Amt != value))
				{
					this.OnPurch_Svc_AmtChanging(value);
					this.SendPropertyChanging();
					this._Purch_Svc_Amt = value;
					this.SendPropertyChanged("Purch_Svc_Amt");
					this.OnPurch_Svc_AmtChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar(2), exposed as string, so any length passes the setter.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_NDCRefIDQualifier", DbType="VarChar(2)")]
		public string NDCRefIDQualifier
		{
			get
			{
				return this._NDCRefIDQualifier;
			}
			set
			{
				if ((this._NDCRefIDQualifier != value))
				{
					this.OnNDCRefIDQualifierChanging(value);
					this.SendPropertyChanging();
					this._NDCRefIDQualifier = value;
					this.SendPropertyChanged("NDCRefIDQualifier");
					this.OnNDCRefIDQualifierChanged();
				}
			}
		}
		
		/// <summary>
		/// VarChar(50), with no format check in the setter.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_Immunization_Batch_Number", DbType="VarChar(50)")]
		public string Immunization_Batch_Number
		{
			get
			{
				return this._Immunization_Batch_Number;
			}
			set
			{
				if ((this._Immunization_Batch_Number != value))
				{
					this.OnImmunization_Batch_NumberChanging(value);
					this.SendPropertyChanging();
					this._Immunization_Batch_Number = value;
					this.SendPropertyChanged("Immunization_Batch_Number");
					this.OnImmunization_Batch_NumberChanged();
				}
			}
		}
		
		/// <summary>
		/// Nullable date with no automatic handling in this class.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_MigrationDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> MigrationDate
		{
			get
			{
				return this._MigrationDate;
			}
			set
			{
				if ((this._MigrationDate != value))
				{
					this.OnMigrationDateChanging(value);
					this.SendPropertyChanging();
					this._MigrationDate = value;
					this.SendPropertyChanged("MigrationDate");
					this.OnMigrationDateChanged();
				}
			}
		}
		
		/// <summary>
		/// Decimal(18,2) NOT NULL mapped to a plain decimal, so new rows insert 0 unless it is set,
		/// and the property can never be null.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaidByPatient", DbType="Decimal(18,2) NOT NULL")]
		public decimal PaidByPatient
		{
			get
			{
				return this._PaidByPatient;
			}
			set
			{
				// Non-nullable comparison: setting 0 on a new object is a no-op, because the field
				// already starts at 0.
				if ((this._PaidByPatient != value))
				{
					this.OnPaidByPatientChanging(value);
					this.SendPropertyChanging();
					this._PaidByPatient = value;
					this.SendPropertyChanged("PaidByPatient");
					this.OnPaidByPatientChanged();
				}
			}
		}
		
		/// <summary>
		/// Nullable date; nothing here ties it to PaidByPatient or the paid flags.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_PaymentDate", DbType="DateTime")]
		public System.Nullable<System.DateTime> PaymentDate
		{
			get
			{
				return this._PaymentDate;
			}
			set
			{
				if ((this._PaymentDate != value))
				{
					this.OnPaymentDateChanging(value);
					this.SendPropertyChanging();
					this._PaymentDate = value;
					this.SendPropertyChanged("PaymentDate");
					this.OnPaymentDateChanged();
				}
			}
		}
		
		/// <summary>
		/// Last mapped column; a VarChar(10) code, independent of the decimal Attending_Provider.
		/// </summary>
		[global::System.Data.Linq.Mapping.ColumnAttribute(Storage="_ProviderCode", DbType="VarChar(10)")]
		public string ProviderCode
		{
			get
			{
				return this._ProviderCode;
			}
			set
			{
				if ((this._ProviderCode != value))
				{
					this.OnProviderCodeChanging(value);
					this.SendPropertyChanging();
					this._ProviderCode = value;
					this.SendPropertyChanged("ProviderCode");
					this.OnProviderCodeChanged();
				}
			}
		}
		
		/// <summary>
		/// Raised before any field write, always with the shared empty-named args, so handlers
		/// cannot filter by property name.
		/// </summary>
		public event PropertyChangingEventHandler PropertyChanging;
		
		/// <summary>
		/// Raised after each field write with the actual property name, so handlers can filter by
		/// property and read the new value.
		/// </summary>
		public event PropertyChangedEventHandler PropertyChanged;
		
		/// <summary>
		/// Virtual, so a derived class can replace the notification; every setter routes through
		/// this method before writing its field.
		/// </summary>
		protected virtual void SendPropertyChanging()
		{
			// With no subscribers nothing is raised, so a setter on an untracked object costs only
			// the comparison and the hooks.
			if ((this.PropertyChanging != null))
			{
				// Passes the one shared static args object rather than a new one per call.
				this.PropertyChanging(this, emptyChangingEventArgs);
			}
		}
		
		/// <summary>
		/// Virtual like SendPropertyChanging; the name passed in is the literal from the setter,
		/// not derived from the property itself.
		/// </summary>
		protected virtual void SendPropertyChanged(String propertyName)
		{
			// Skips the event when no handler is attached, leaving the field write already done.
			if ((this.PropertyChanged != null))
			{
				// Allocates a new PropertyChangedEventArgs on each call, unlike the changing
				// notification, because each carries its own property name.
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
			}
		}
	}
}
