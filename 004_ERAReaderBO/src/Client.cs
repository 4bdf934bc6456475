/*
 * A client's identity, address, contact details and billing identifiers such as federal tax ID,
 * NPI and CLIA. Claim uses this type twice, as ProviderClient and as ServiceFacility, so the same
 * fields describe both roles.
 */
using System;

namespace ERAReader.BO
{
    public class Client
    {
        public decimal ClientID { get; set; }
        public string ClientName { get; set; }
        public Boolean? IsChartAutoGen { get; set; }
        public string AX_Client_ID { get; set; }
        public string Address1 { get; set; }
        public string Address2 { get; set; }
        public string City { get; set; }
        public string State { get; set; }
        public string ZipCode { get; set; }
        public string Fax { get; set; }
        public string Phone1 { get; set; }
        public string SortName { get; set; }
        public string LocationCode { get; set; }
        public string Facility { get; set; }
        public string FederalTaxId { get; set; }
        public string NPI { get; set; }
        public string AuthorizationNum { get; set; }
        public string CLIA { get; set; }
        public string Disclaimer { get; set; }
    }
}
