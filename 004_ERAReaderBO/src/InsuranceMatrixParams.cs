/*
 * Filter and paging inputs for an insurance matrix query: the client, optional participation and
 * termination date ranges, page number and size, and an insurance id string.
 */
using System;

namespace ERAReader.BO
{
    public class InsuranceMatrixParams
    {
        public decimal ClientID { get; set; }
        public DateTime? MinParticipation { get; set; }
        public DateTime? MaxParticipation { get; set; }
        public DateTime? MinTermination { get; set; }
        public DateTime? MaxTermination { get; set; }
        public int PageNumber { get; set; }
        public int PageSize { get; set; }
        public string insuranceid { get; set; }
    }
}
