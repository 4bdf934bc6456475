/*
 * A single set of filter, sort and paging inputs for patient statement and report queries. Most
 * range filters come in Min/Max pairs of nullable values, so either bound can be left unset on its
 * own. ClientID, ClaimStatus, PageNumber, PageSize, MailReport and ARDepartmentID are non-nullable
 * and read as zero when not set. ReportType picks one of the TransactionReportEnum report kinds.
 */
using System;

namespace ERAReader.BO
{
    public class PatientStatementParams
    {
        public string ChartNo { get; set; }
        public string ClaimNo { get; set; }
        /// <summary>
        /// ClaimStatus is a non-nullable int, so an unset value reads as 0 rather than as absent.
        /// </summary>
        public int ClaimStatus { get; set; }
        public string LastName { get; set; }
        public string FirstName { get; set; }
        public string InsuranceName { get; set; }
        public decimal? InsuranceID { get; set; }
        public decimal ClientID { get; set; }
        public decimal? MinBalance { get; set; }
        public decimal? MaxBalance { get; set; }
        public decimal? MinCharge { get; set; }
        public decimal? MaxCharge { get; set; }
        public decimal? MinPayment { get; set; }
        public decimal? MaxPayment { get; set; }
        public DateTime? MinDateOfService { get; set; }
        public DateTime? MaxDateOfService { get; set; }
        public DateTime? MinTransDate { get; set; }
        public DateTime? MaxTransDate { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string Zipcode { get; set; }
        /// <summary>
        /// The CPT, ICD and modifier filters are each a single string, so any list format inside
        /// them is set by the code that fills and reads them.
        /// </summary>
        public string CPTCodesFilter { get; set; }
        public string ICDCodesFilter { get; set; }
        public string ModifiersFilter { get; set; }
        public int PageNumber { get; set; }
        public int PageSize { get; set; }
        public string InsuranceType { get; set; }
        /// <summary>
        /// When not set, this reads as Report1, the enum member with value 0.
        /// </summary>
        public TransactionReportEnum ReportType { get; set; }
        public string OrderBy { get; set; }
        public int? CopaySatus { get; set; }
        public decimal? MinCopayBalance { get; set; }
        public decimal? MaxCopayBalance { get; set; }
        public decimal? MinCopayPaid { get; set; }
        public decimal? MaxCopayPaid { get; set; }
        public decimal? MinPatientBalance { get; set; }
        public decimal? MaxPatientBalance { get; set; }
        public decimal? MinPatientPaid { get; set; }
        public decimal? MaxPatientPaid { get; set; }
        public string Facility { get; set; }
        public string ClientType { get; set; }
        public DateTime? MinDateCreated { get; set; }
        public DateTime? MaxDateCreated { get; set; }
        /// <summary>
        /// ClaimList is one string, not a collection.
        /// </summary>
        public string ClaimList { get; set; }
        public int MailReport { get; set; }
        public DateTime? MailingDate { get; set; }
        public string BatchID { get; set; }
        public decimal? PatientID { get; set; }
        public string ProviderCode { get; set; }
        public int ARDepartmentID { get; set; }
        public decimal? ARClaimNo { get; set; }
        public bool? IsExportToExcel { get; set; }
        public String Check_Number { get; set; }

    }
}
