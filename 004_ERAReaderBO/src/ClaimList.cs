/*
 * Criteria for listing claims: a date-of-service range, insurance and client IDs, chart and claim
 * numbers, provider type and facility. Status and both provider IDs are optional.
 */
using System;

namespace ERAReader.BO
{
    public class ClaimList
    {
        public DateTime DOS_From { get; set; }
        public DateTime DOS_To { get; set; }
        public int Insurance_ID { get; set; }
        public int Client_ID { get; set; }
        public String ChartNo { get; set; }
        public Decimal Claim_Number { get; set; }
        public String ProviderType { get; set; }
        public String FacilityName { get; set; }
        public int? StatusID { get; set; }
        public int? AssignProvID { get; set; }
        public int? ReferProvID { get; set; }
    }
}
