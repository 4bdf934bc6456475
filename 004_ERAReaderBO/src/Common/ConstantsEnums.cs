namespace ERAReader.BO.Common
{
    /// <summary>
    /// Shared status codes and constants. The enum numbers are stored and compared as plain
    /// integers, for example Appointment.AppointmentStatus, so existing values must not be
    /// renumbered.
    /// </summary>
    public class ConstantsEnums
    {
        /// <summary>
        /// Appointment treats X and N as statuses that have no check-in, check-out or
        /// actual-duration values.
        /// </summary>
        public enum AppointmentStatus { S = 1, L = 2, X = 3, N = 4, C = 5, I = 6, W = 7 };

        public enum AuditType { ADD = 1, EDIT = 2, DELETE = 3, VIEW = 4, PRINT = 5, 
            ELIGIBILITY = 6, SEARCH = 7, EXPORT = 8, READMAILBOX = 9};

        /// <summary>
        /// E is 0 in a Flags enum, so HasFlag(E) is true for every value.
        /// </summary>
        [System.Flags]
        public enum PatientStatus { N = 1, E = 0 };

        public enum CHARTNUMBERTYPE { LAST_FIRST_NUMBER = 1, CLIENT_NUMBER = 2, NUMBER = 3 };

        public enum FilterCriteria
        {
            /// <summary>
            /// Implicit numbering gives LAST_FIRST_NAME = 1 through PRIMARY_INSURANCE = 7.
            /// </summary>
            LAST_FIRST_NAME = 1, FIRST_LAST_NAME, DOB, PHONE, EMAIL, CHART_NUMBER, PRIMARY_INSURANCE
        };

        public enum ERAStatus
        {
            /// <summary>
            /// SECONDARY, TERTIARY and DENIED are 2 to 4. The forwarded statuses are 19 to 21,
            /// TAKEBACK is 22 and NOT_OUR_CLAIM is 23. NO_PAYMENT is set to 25, so 24 is not used.
            /// </summary>
            PRIMARY = 1, SECONDARY, TERTIARY, DENIED, PRIMARY_FARWARDED_TO_ADDITIONAL_PAYERS = 19,
            SECONDARY_FARWARDED_TO_ADDITIONAL_PAYERS, TERTIARY_FARWARDED_TO_ADDITIONAL_PAYERS,
            TAKEBACK, NOT_OUR_CLAIM, NO_PAYMENT = 25
        }

        public enum ClaimStatus
        {
            /// <summary>
            /// Values are explicit and have gaps: 6, 7 and 12 to 14 are not defined.
            /// </summary>
            Created = 0, Audited = 1, Submitted = 2, Completed = 3, Unclarified = 4, Rejected = 5,
            CHCleared = 8, Accepted = 9, Denied = 10, Accepted999 = 11, PartialPayment = 15, Hold = 16,
            Claim_Rejected = Rejected, Acknowldegment_Accepted = CHCleared, Payer_Accepted = Accepted
        }

        /// <summary>
        /// Clearinghouse step a claim reached, stored in ClaimInfo.EmdeonClaimStatus and from there in
        /// the 837 claim's N_Status, which holds ClaimStatus numbers (2 = Submitted when saved).
        /// </summary>
        public enum Emdeon_ClaimStatus
        {
            Accepted_999 = ClaimStatus.Accepted999, Rejected_999 = ClaimStatus.Rejected, RPT52_Accepted = ClaimStatus.CHCleared,
            RPT52_Rejected = ClaimStatus.Rejected, RPT53_Accepted = ClaimStatus.Accepted, RPT53_Rejected = ClaimStatus.Rejected
        }

        public enum Reports
        {
            /// <summary>
            /// DAYSHEET is 1, and the rest follow in order up to CURRENTCOPAYSUMMARY = 13.
            /// </summary>
            DAYSHEET = 1, OFFICESTAFFMATRIX, PATIENTADDRESSMATRIX, PATIENTCOPAYHISTORY,
            PATIENTINSURANCEMATRIX, PATIENTMATRIX, PATIENTSUBSCRIBERMATRIX, PATIENTVISITHISTORY,
            PATIENTBALANCEREPORT, PATIENTSTATEMENTREPORT, PATIENTENCOUNTERREPORT, DIAGNOSISDAYSHEET, CURRENTCOPAYSUMMARY
        }


        public enum CoPayStatus
        {
            /// <summary>
            /// P = 1 through N = 6, in the order listed.
            /// </summary>
            P = 1, D, W, B, A, N
        }

        public enum VisitStatus
        {
            /// <summary>
            /// S is 1 and U is 2. H is set to 4, so 3 is not used.
            /// </summary>
            W = 0, S, U, H = 4, C = 5
        }

        public enum PatientSearchType
        {
            /// <summary>
            /// Explicit values from 1 to 4.
            /// </summary>
            ChartNo = 1, LastName = 2, FirstName = 3, DOB = 4
        }

        /// <summary>
        /// Fixed payer ids that code compares against directly.
        /// </summary>
        public enum InsuranceID
        {
            /// <summary>
            /// UHC SP 
            /// </summary>
            UNITEDHEALTHCARE_COMMUNITY_PLAN = 1235,
            AARP_MEDICARE_COMPLETE = 1230,

            SEIU_NATION_BENEFIT_FUND = 145,

            HORIZON_BCBSNJ = 151,

            UNITEDHEALTHCARE = 168
        }
        
        /// <summary>
        /// Starts at -1, so NOT_AVAILABLE is 0, ACTIVE is 1, and the rest count up to DATA_MISMATCH
        /// = 12. Inserting a member would shift every value after it.
        /// </summary>
        public enum EligibilityStatus
        {
            ///<summary>
            ///The response from Emdeon is not in proper format to determine eligibility status
            ///</summary>
            UNCHECKED = -1,
            /// <summary>
            /// Eligibility is not available for patient
            /// </summary>
            NOT_AVAILABLE,
            /// <summary>
            /// Plan is active for patient
            /// </summary>
            ACTIVE,
            /// <summary>
            /// Full Risk Capitation
            /// </summary>
            FULL_RISK_CAPITATION,
            /// <summary>
            /// Services capitated
            /// </summary>
            SERVICES_CAPITATED,
            /// <summary>
            /// Services capitated tp Primary Care Physician
            /// </summary>
            SERVICES_CAPITATED_TO_PRIMARY_CARE_PHYSICIAN,
            /// <summary>
            /// Plan is Active Pending Investigation for Patient
            /// </summary>
            ACTIVE_PENDING_INVESTIGATION,
            /// <summary>
            /// Plan Is Inactive for Patient
            /// </summary>
            INACTIVE,
            /// <summary>
            /// Plan is Inactive Pending Eligibility Update for Patient
            /// </summary>
            INACTIVE_PENDING_ELIGIBILITY_UPDATE,
            /// <summary>
            /// Plan is Inactive Pending Investigation for Patient
            /// </summary>
            INACTIVE_PENDING_INVESTIGATION,
            /// <summary>
            /// Patient is self paid
            /// </summary>
            SELF_PAID,
            /// <summary>
            /// Patient is not eligible under current plan
            /// </summary>
            NOT_ELIGIBLE,
            /// <summary>
            /// Patient has not yet subscribed to any plan
            /// </summary>
            NON_INSURED,
            /// <summary>
            /// Patient's plan is different under application and  Emdeon, so marked with data mismatch status
            /// </summary>
            DATA_MISMATCH
        }

        /// <summary>
        /// Paths starting with "~/" are relative to the web application root.
        /// </summary>
        public const string ELIGIBILITY_STATUS_UNCHECKED_IMAGE = "~/MasterPages/images/unchecked_Welrarel_19032014.png";
        public const string ELIGIBILITY_STATUS_ACTIVE_IMAGE = "~/MasterPages/images/e-status_Welrarel_19032014.png";
        public const string ELIGIBILITY_STATUS_INACTIVE_IMAGE = "~/MasterPages/images/inactive_Welrarel_19032014.png";
        public const string ELIGIBILITY_STATUS_NOTAVAILABLE_IMAGE = "~/MasterPages/images/notavailable_Welrarel_19032014.png";
        public const string ELIGIBILITY_STATUS_SELFPAID_IMAGE = "~/MasterPages/images/selfpaid_Welrarel_19032014.png";
        public const string ELIGIBILITY_STATUS_NOT_ELIGIBLE_IMAGE = "~/Resources/images/Icons/icoCheckEligibilityD.gif";
        public const string ELIGIBILITY_STATUS_NON_INSURED_IMAGE = "~/MasterPages/images/Non-Insured.png";
        public const string ELIGIBILITY_STATUS_DATA_MISMATCH_IMAGE = "~/MasterPages/images/sadface_Welrarel_19032014.png";


        /// <summary>
        /// Insurance type names used in the primary, secondary and tertiary order.
        /// </summary>
        public const string PRIMARY_INSURANCE_TYPE = "Primary";
        public const string SECONDARY_INSURANCE_TYPE = "Secondary";
        public const string TERTIARY_INSURANCE_TYPE = "Tertiary";

        public const string PRIMARY_INSURANCE_IMAGE_FRONT = "Primary Ins card front side";
        public const string PRIMARY_INSURANCE_IMAGE_BACK = "Primary Ins card back side";
        public const string SECONDARY_INSURANCE_IMAGE_FRONT = "Secondary Ins card front side";
        public const string SECONDARY_INSURANCE_IMAGE_BACK = "Secondary Ins card back side";
        public const string TERTIARY_INSURANCE_IMAGE_FRONT = "Tertiary Ins card front side";
        public const string TERTIARY_INSURANCE_IMAGE_BACK = "Tertiary Ins card back side";

        /// <summary>
        /// Starts with a space so it can be appended directly after a date.
        /// </summary>
        public const string HOLIDAY = " is holiday. No appointments accepted on holiday.";

        /// <summary>
        /// Declared static readonly instead of const, so other assemblies read the value at run
        /// time rather than having it copied in when they are compiled.
        /// </summary>
        public static readonly decimal USA_COUNTRY_ID = 1;
    }
}
