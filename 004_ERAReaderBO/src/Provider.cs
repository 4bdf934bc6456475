/*
 * Carries one provider of a client, either rendering or referring, as a plain property bag: name
 * parts, credentials, billing identifiers such as NPI, tax id, taxonomy and CLIA, an address and a
 * date range. No code here fills or checks it, so any string may be null, and the value-type ID
 * and IsDefault read 0 and false until set.
 */
using System;

namespace ERAReader.BO
{
    /// <summary>
    /// Rendering or referring provider of a client (tbl_In_Client_Provider,
    /// tbl_In_Client_ReferringProvider).
    /// </summary>
    public class Provider
    {
        public decimal ID { get; set; }
        public decimal? ClientID { get; set; }
        public string Salutation { get; set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string MiddleInitial { get; set; }
        /// <summary>
        /// Name is a separate value from FirstName, LastName and MiddleInitial; nothing here keeps
        /// them in step.
        /// </summary>
        public string Name { get; set; }
        public string Credentials { get; set; }
        public string Code { get; set; }
        public bool IsDefault { get; set; }
        public DateTime? DateFrom { get; set; }
        public DateTime? DateTo { get; set; }
        public string AX_ClientID { get; set; }
        public string CLIANum { get; set; }
        public string NPI { get; set; }
        public string FederalTaxId { get; set; }
        public string TaxonomyCode { get; set; }
        public string SpecialityCode { get; set; }
        public string Address1 { get; set; }
        public string Address2 { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string ZipCode { get; set; }
    }
}
