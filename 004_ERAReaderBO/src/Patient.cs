/*
 * Carries a patient's demographics together with a single insurance policy, its subscriber and
 * dependant details, balances and audit fields as one flat object. Most values are nullable, so a
 * missing column or unset field stays null instead of becoming zero. Only the DOB property has
 * logic; it is a second, text-typed view of PatientDOB with no storage of its own. Reading DOB
 * formats PatientDOB, and writing DOB parses the string back into PatientDOB, so setting either
 * one changes what both return.
 */
using System;

namespace ERAReader.BO
{
    /// <summary>
    /// Patient demographics together with one insurance policy and the subscriber and dependant
    /// details of that policy (tbl_Patient and tbl_Patient_Insurance_Info).
    /// </summary>
    public class Patient
    {
        /// <summary>
        /// ID is a non-nullable decimal, so an unsaved patient reads 0 rather than null.
        /// </summary>
        public decimal ID { get; set; }
        public decimal? ClientID { get; set; }
        public string ChartNumber { get; set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string MiddleName { get; set; }
        public string Gender { get; set; }
        public DateTime? PatientDOB { get; set; }
        /// <summary>
        /// Text form of PatientDOB: both names hold the same birth date.
        /// </summary>
        public string DOB
        {
            // The custom format uses a literal hyphen, so a date of the fifth of March, 2020
            // always reads "2020-03-05"; a missing PatientDOB reads null.
            get { return PatientDOB.HasValue ? PatientDOB.Value.ToString("yyyy-MM-dd") : null; }
            // Null or empty clears PatientDOB; any other text goes through Convert.ToDateTime,
            // which follows the current culture and throws FormatException on unparseable input,
            // leaving PatientDOB unchanged.
            set { PatientDOB = string.IsNullOrEmpty(value) ? (DateTime?)null : Convert.ToDateTime(value); }
        }
        public string SSNumber { get; set; }
        public string MaritalStatus { get; set; }
        public string StudentStatus { get; set; }
        public string SchoolName { get; set; }
        public string EmploymentStatus { get; set; }
        public string Address1 { get; set; }
        public string Address2 { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string Country { get; set; }
        public string ZipCode { get; set; }
        public string Phone1 { get; set; }
        public string Phone2 { get; set; }
        public string Fax { get; set; }
        public string Email { get; set; }
        public string SkypeID { get; set; }
        public string Type { get; set; }
        public string CoverageStatus { get; set; }
        public string EmergencyContact { get; set; }
        public decimal? RaceID { get; set; }
        public decimal? EthnicityID { get; set; }
        public decimal? LanguageID { get; set; }
        public DateTime? SignatureDate { get; set; }
        public decimal? CoPayBalance { get; set; }
        public decimal? OtherBalance { get; set; }
        public string CreatedByID { get; set; }
        public string ModifiedByID { get; set; }
        public DateTime? ModifiedON { get; set; }
        /// <summary>
        /// The subscriber and dependant fields describe the people on the policy, kept separately
        /// from the patient's own name fields.
        /// </summary>
        public decimal? SubscriberID { get; set; }
        public string SubscriberName { get; set; }
        public string SubscriberRelationship { get; set; }
        public string SubScriberChartNumber { get; set; }
        public decimal? DependantID { get; set; }
        public string DependantName { get; set; }
        public string DependantRelationship { get; set; }
        /// <summary>
        /// The policy fields start here; PatientInsuranceInfoID is non-nullable and reads 0 when
        /// unset, while InsuranceID and the copay and deductible amounts stay null.
        /// </summary>
        public decimal PatientInsuranceInfoID { get; set; }
        public decimal? InsuranceID { get; set; }
        public string InsuranceType { get; set; }
        public string PolicyNum { get; set; }
        public string GroupNum { get; set; }
        public DateTime? EffectiveDate { get; set; }
        public DateTime? TerminationDate { get; set; }
        public string Capitated { get; set; }
        public string PCPName { get; set; }
        public string PCPDuringHours { get; set; }
        public decimal? PCPCopay { get; set; }
        public decimal? SpecCopay { get; set; }
        public decimal? DeductibleAmt { get; set; }
        public decimal? DeductibleRemaining { get; set; }
        public decimal? CoInsurance { get; set; }
        public DateTime? EligblityCheckDate { get; set; }
        /// <summary>
        /// Non-nullable, so an unset eligibility status reads false.
        /// </summary>
        public bool bEligibiltyStatus { get; set; }
        public string InsuranceModifiedById { get; set; }
        public string InsuranceImagePath { get; set; }
    }
}
