/*
 * Filter and paging inputs for a claims summary query: the client, an optional date-of-service
 * range, chart and claim numbers, and page number and size.
 */
using System;

namespace ERAReader.BO
{
   public class ClaimsSummaryParams
    {
       public decimal ClientID { get; set; }
       public DateTime? DOSFrom { get; set; }
       public DateTime? DOSTo { get; set; }
       public int PageNumber { get; set; }
       public int PageSize { get; set; }
       public string ChartNo { get; set; }
       public string ClaimNo { get; set; }
    }
}
